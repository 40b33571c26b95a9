Imports System.ComponentModel

Namespace LicenseHost

    ''' <summary>Licenses the trial alert: it must open in every licence state, so a licence is always granted.</summary>
    Public Class TrialLicenseProvider
        Inherits LicenseProvider

        ''' <summary>
        ''' Every request is granted, whatever the context, instance or allowExceptions, so
        ''' validating the licensed type never fails; the key is the type's full name.
        ''' </summary>
        Public Overrides Function GetLicense(context As LicenseContext, type As Type, instance As Object, allowExceptions As Boolean) As System.ComponentModel.License
            Return New TrialLicense(type.FullName)
        End Function

        ''' <summary>
        ''' Holds only its key; Dispose has nothing to release.
        ''' </summary>
        Private Class TrialLicense
            Inherits System.ComponentModel.License

            Private ReadOnly _key As String

            Public Sub New(key As String)
                _key = key
            End Sub

            Public Overrides ReadOnly Property LicenseKey As String
                Get
                    Return _key
                End Get
            End Property

            Public Overrides Sub Dispose()
            End Sub
        End Class
    End Class
End Namespace
