Namespace InfoForms
    ''' <summary>The loaded licence's data: software, version, state, lock mode and what remains of the trial.</summary>
    Partial Class UILicenseInfo
        ''' <summary>
        ''' The state comes from LicenseFile.Current, which loads the stored licence and counts a
        ''' run if none is loaded yet. The form's own icon stays when SoftwareIcon is Nothing.
        ''' </summary>
        Private Sub UILicenseInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If SoftwareIcon IsNot Nothing Then Icon = SoftwareIcon
            pbLogo.Image = SoftwareLogo
            lblInfo.Text = "Software: " & SoftwareName & vbCrLf & "Version: " & SoftwareVersion & vbCrLf &
                "State: " & LicenseStorage.LicenseFile.Current().GetState().ToString() & vbCrLf &
                "Lock mode: " & LicenseStorage.LicenseFile.LockMode.ToString() & vbCrLf &
                "Remaining days: " & _GetRemaingDays() & vbCrLf & "Remaining executions: " & _GetRemaingExecution()
        End Sub

        Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
            Close()
        End Sub
    End Class
End Namespace
