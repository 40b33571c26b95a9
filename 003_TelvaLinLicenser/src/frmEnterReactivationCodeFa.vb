Public Class frmEnterReactivationCodeFa
    Inherits DevExpress.XtraEditors.XtraForm
End Class
