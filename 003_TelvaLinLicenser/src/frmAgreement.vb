''' <summary>
''' Form that sets its icon from mduGeneralParameters.SoftwareIcon on load and closes itself when
''' btnOK is clicked.
''' </summary>
Public Class frmAgreement
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmAgreement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = mduGeneralParameters.SoftwareIcon
    End Sub
End Class
