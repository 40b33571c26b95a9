Public Class frmOffers
    Inherits DevExpress.XtraEditors.XtraForm
End Class
