' Stands in for 001's web service: the tables of the WorksOrders job area.

Partial Public Class DataStore

    Private Sub CreateWorksOrdersAreaTables()
    End Sub

End Class
