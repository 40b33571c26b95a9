Imports System.Security.Cryptography
Imports System.Text

''' <summary>The skin of the licence dialogs, and the check of what the licence server signs.</summary>
Public Module Crypto
    Public ReadOnly Property GetSkin As String = "Office 2016 Colorful"

    ''' <summary>The licence server's public RSA key (XML), which is not to be had here: empty, so nothing verifies.</summary>
    Private Const LicenseServerKey As String = ""

    ''' <summary>
    ''' Whether signature (Base64) is the licence server's signature of data, checked with its public key
    ''' (LicenseServerKey). Without that key nothing verifies.
    ''' </summary>
    Public Function Verify(data As String, signature As String) As Boolean
        If LicenseServerKey = "" OrElse String.IsNullOrEmpty(signature) Then Return False
        Try
            Using rsa As New RSACryptoServiceProvider
                rsa.FromXmlString(LicenseServerKey)
                Return rsa.VerifyData(Encoding.UTF8.GetBytes(data), "SHA256", Convert.FromBase64String(signature))
            End Using
        Catch ex As FormatException
            Return False
        End Try
    End Function
End Module
