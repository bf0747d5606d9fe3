''' <summary>
''' The works orders the grid shows (table WorksOrders of VS.GetWorksOrders, with the grid's filter).
''' PropertyGroup groups them by property; the caller shows it, or removes it for a flat list.
''' </summary>
Public Class WorksOrderList

End Class
