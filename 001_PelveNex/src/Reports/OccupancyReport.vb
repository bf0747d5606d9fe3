''' <summary>
''' Nights occupied per property (VS.Report_OccupancyReport); the caller sets AvailableNights,
''' the number of nights in the period, which gives the occupied percentage.
''' </summary>
Public Class OccupancyReport

End Class
