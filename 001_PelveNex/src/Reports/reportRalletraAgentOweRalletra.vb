''' <summary>
''' Agent payments due for arrivals in the period (VS.Report_RalletraAgentOweRalletra).
''' </summary>
Public Class reportRalletraAgentOweRalletra

End Class
