''' <summary>
''' Booked options / cart items (VS.Report_BookedAdditions), by arrival date.
''' repSpecificCartExtraReport prints the same rows for the chosen items.
''' </summary>
Public Class BookedServicesReport

End Class
