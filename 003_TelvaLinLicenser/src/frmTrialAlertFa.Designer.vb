Partial Class frmTrialAlertFa
    Inherits DevExpress.XtraEditors.XtraForm

    'Description: Führt die Methode zum Bereinigen für die Kompon|Cleanup running|Nettoie en cours d'exécution
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private _components As System.ComponentModel.IContainer

End Class
