Public Class uc_Offers
    Inherits UserControl
End Class
