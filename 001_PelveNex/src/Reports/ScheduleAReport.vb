''' <summary>
''' The tourist-tax Schedule A: SalesTaxReport's layout and fields for the tourist-tax rows.
''' </summary>
Public Class ScheduleAReport
    Inherits SalesTaxReport

End Class
