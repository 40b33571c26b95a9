''' <summary>Carries an activation from the trial alert dialogs to the Licenser, which passes it on as ProductActivated.</summary>
Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Public Event SoftwareActivated()

    Public Sub NotifyActivated()
        RaiseEvent SoftwareActivated()
    End Sub
End Class
