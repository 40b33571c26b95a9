Namespace AboutForms
    Partial Class frmAbout
        ''' <summary>
        ''' Shows the logo, the name with its version, and the description. The default icon stays
        ''' when SoftwareIcon is Nothing.
        ''' </summary>
        Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If SoftwareIcon IsNot Nothing Then Icon = SoftwareIcon
            pbLogo.Image = SoftwareLogo
            lblSoftware.Text = SoftwareName & " " & SoftwareVersion
            lblDescription.Text = SoftwareDescription
        End Sub

        Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
            Close()
        End Sub
    End Class
End Namespace
