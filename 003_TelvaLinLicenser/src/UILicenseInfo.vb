Namespace InfoForms
    Public Class UILicenseInfo
        Inherits DevExpress.XtraEditors.XtraForm
    End Class
End Namespace
