Namespace Reactivation
    Public Class ProcessReactivate
        Public Shared Function GetReactivationStatus(_code As String) As Boolean
            Return False
        End Function
    End Class
End Namespace
