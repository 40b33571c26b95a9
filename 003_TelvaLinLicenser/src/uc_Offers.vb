''' <summary>The offers on this software; shown by frmOffers and on the trial alerts' choice page.</summary>
Public Class uc_Offers
End Class
