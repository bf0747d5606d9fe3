''' <summary>
''' Departures in the period (VS.Report_Departures), by departure date and property.
''' </summary>
Public Class DeparturesReport

End Class
