''' <summary>Deactivates the activated licence of this computer and shows the code to send for reactivation.</summary>
Public Class frmDeactivate
    Private Sub btnDeactivate_Click(sender As Object, e As EventArgs) Handles btnDeactivate.Click
        Dim _code = LicenseStorage.LicenseFile.Current().Deactivate()
        txtCode.Text = If(_code, "این نرم‌افزار روی این رایانه فعال نیست؛ چیزی تغییر نکرد.")
    End Sub
End Class
