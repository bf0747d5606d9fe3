''' <summary>
''' One owner check per page for the selected rows of VS.GetPaymentsDueToOwnerReport (the caller
''' fills AmountInWords and CheckNumber), with two stub copies below the check.
''' </summary>
Public Class rptOwnerChecks

End Class
