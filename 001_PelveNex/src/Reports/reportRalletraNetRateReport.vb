''' <summary>
''' Net and agent rates of arrivals in the period (VS.Report_RalletraNetRate).
''' </summary>
Public Class reportRalletraNetRateReport

End Class
