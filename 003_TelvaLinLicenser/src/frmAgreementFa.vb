Imports DevExpress.XtraEditors

Public Class frmAgreementFa

    Private Sub frmAgreementFa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the window icon from SoftwareIcon whenever the form loads.
        Icon = SoftwareIcon
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' OK just closes the form and records nothing.
        Close()
    End Sub
End Class
