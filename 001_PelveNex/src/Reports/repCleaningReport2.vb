''' <summary>
''' Departures to clean per cleaner (VS.Report_CleaningReport2), by cleaner, date and property.
''' </summary>
Public Class repCleaningReport2

End Class
