Public Class frmReactivate
    Inherits DevExpress.XtraEditors.XtraForm
End Class
