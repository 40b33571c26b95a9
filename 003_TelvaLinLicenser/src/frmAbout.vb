Namespace AboutForms
    Public Class frmAbout
        Inherits DevExpress.XtraEditors.XtraForm
    End Class
End Namespace
