''' <summary>
''' One booking (VS.GetBooking): the guest, dates, party and contact details.
''' </summary>
Public Class BookingReport

End Class
