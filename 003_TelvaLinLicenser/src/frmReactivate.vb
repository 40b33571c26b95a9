''' <summary>Deactivates the activated licence of this computer and shows the code to send for reactivation.</summary>
Public Class frmReactivate
    Private Sub btnDeactivate_Click(sender As Object, e As EventArgs) Handles btnDeactivate.Click
        Dim _code = LicenseStorage.LicenseFile.Current().Deactivate()
        txtCode.Text = If(_code, "This software is not activated on this computer; nothing was changed.")
    End Sub
End Class
