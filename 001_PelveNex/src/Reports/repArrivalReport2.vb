''' <summary>
''' Arrivals in the period (VS.Report_ArrivalReport2), by arrival date.
''' </summary>
Public Class repArrivalReport2

End Class
