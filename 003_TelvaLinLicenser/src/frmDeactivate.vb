Public Class frmDeactivate
    Inherits DevExpress.XtraEditors.XtraForm
End Class
