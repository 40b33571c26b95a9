Public Class frmEnterReactivationCode
    Inherits DevExpress.XtraEditors.XtraForm
End Class
