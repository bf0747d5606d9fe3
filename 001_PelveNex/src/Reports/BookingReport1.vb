''' <summary>
''' Arrivals in the period (VS.Report_BookingReport1), by arrival date.
''' </summary>
Public Class BookingReport1

End Class
