''' <summary>
''' Properties free on the chosen date (VS.Report_EmptyProperties).
''' </summary>
Public Class EmptyPropertiesReport

End Class
