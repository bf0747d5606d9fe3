''' <summary>
''' Owner account balance at each month end (VS.Report_MonthEndSummary).
''' </summary>
Public Class MonthlyOwnerAccountBalancesReport

End Class
