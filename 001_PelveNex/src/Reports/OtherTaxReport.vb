''' <summary>
''' The other-tax return: SalesTaxReport's layout and fields for the other-tax rows.
''' </summary>
Public Class OtherTaxReport
    Inherits SalesTaxReport

End Class
