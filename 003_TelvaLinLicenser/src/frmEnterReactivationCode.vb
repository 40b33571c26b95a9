''' <summary>
''' A code that GetReactivationStatus accepts shows msgReactivated and closes the form; a refused
''' code shows msgRefused and the form stays open.
''' </summary>
Public Class frmEnterReactivationCode
    Private Sub btnReactivate_Click(sender As Object, e As EventArgs) Handles btnReactivate.Click
        If Reactivation.ProcessReactivate.GetReactivationStatus(txtCode.Text) Then
            msgReactivated.Show(Me)
            Close()
        Else
            msgRefused.Show(Me)
        End If
    End Sub
End Class
