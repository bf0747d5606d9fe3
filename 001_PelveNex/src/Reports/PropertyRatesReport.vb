''' <summary>
''' Rate bands of each property (VS.Report_MCRates). The manager column (lblManager / lblManager2)
''' is shown only for the one user whose properties carry a manager.
''' </summary>
Public Class PropertyRatesReport

End Class
