''' <summary>
''' Commission per booking (VS.Report_CommissionsReport).
''' </summary>
Public Class repCommissionReport

End Class
