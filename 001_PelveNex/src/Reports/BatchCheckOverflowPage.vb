''' <summary>
''' The list of invoices a check pays when they don't fit on its stub (the caller's invoice table:
''' MCPropertyName, InvoiceNumber, AccountNumber or AccountReferenceNumber, Amount). UseAccountNumber
''' chooses whether the account number or the invoice number is shown.
''' </summary>
Public Class BatchCheckOverflowPage

End Class
