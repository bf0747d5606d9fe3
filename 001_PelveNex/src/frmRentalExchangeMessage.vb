''' <summary>
''' Shown through General.ShowRentalExchangeMessage when an outbound (Rental Exchange) booking is
''' opened. OK, Enter or Esc close it.
''' </summary>
Public Class frmRentalExchangeMessage

End Class
