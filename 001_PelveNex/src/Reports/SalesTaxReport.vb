''' <summary>
''' Tax return: the ten header fields the caller fills, then one line per property
''' (VS.GetSalesTaxReport / GetScheduleAReport rows). OtherTaxReport and ScheduleAReport use this layout.
''' </summary>
Public Class SalesTaxReport

End Class
