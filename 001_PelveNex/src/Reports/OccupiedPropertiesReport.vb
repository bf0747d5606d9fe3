''' <summary>
''' Properties occupied on the report date (VS.Report_OccupiedProperties); the caller sets the
''' ReportDate parameter, and a booking departing on that date shows its departure in red.
''' </summary>
Public Class OccupiedPropertiesReport

End Class
