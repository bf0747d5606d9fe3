''' <summary>
''' Expected arrivals (VS.Report_ExpectedArrivals): table ExpectedArrivals, with each booking's Extras
''' rows through the caller's relation "Extras" (ID = BookingID). The caller shows or hides the charges.
''' </summary>
Public Class ExpectedArrivals

End Class
