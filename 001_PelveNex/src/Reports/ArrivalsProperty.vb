''' <summary>
''' Arrivals per property (VS.Report_ArrivalsProperty), by property and arrival date.
''' </summary>
Public Class ArrivalsProperty

End Class
