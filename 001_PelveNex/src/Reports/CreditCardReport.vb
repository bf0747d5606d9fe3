''' <summary>
''' The card details the caller copies from the card-processing screen, one page.
''' </summary>
Public Class CreditCardReport

End Class
