''' <summary>
''' Booking / payment summary (VS.Report_BookingsPaymentsSummary). Sorted by property and arrival;
''' the caller replaces the sort with DateAdded when filtering on booked dates.
''' </summary>
Public Class BookingsAndPayments

End Class
