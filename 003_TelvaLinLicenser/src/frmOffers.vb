''' <summary>
''' The form's only code closes it when OK is clicked.
''' </summary>
Public Class frmOffers
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Close()
    End Sub
End Class
