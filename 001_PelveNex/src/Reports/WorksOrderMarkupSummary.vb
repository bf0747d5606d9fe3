''' <summary>
''' Cost, markup and owner charge of the works orders the grid shows (table WorksOrders of
''' VS.GetWorksOrders; the caller passes the grid's filter as FilterString).
''' </summary>
Public Class WorksOrderMarkupSummary

End Class
