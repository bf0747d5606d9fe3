''' <summary>
''' Arrivals by booking agent (VS.Report_BookingReportByAgent): table Bookings, with each booking's
''' Extras rows through the caller's relation "Extras" (BookingID).
''' </summary>
Public Class BookingsByAgent

End Class
