''' <summary>
''' Departed bookings whose deposit is still to be refunded (VS.Report_RefundsDue).
''' </summary>
Public Class RefundsDue

End Class
