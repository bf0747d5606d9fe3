''' <summary>
''' Owner account totals per property and category (VS.Report_OwnerAccountGlobal, summary).
''' </summary>
Public Class OwnerAccountGlobalSummary

End Class
