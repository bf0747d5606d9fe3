' Stands in for 001's web service: the tables of the Reservation Exchange job area (CRS, booking agents, SuperSites).

Partial Public Class DataStore

    Private Sub CreateExchangeAreaTables()
    End Sub

End Class
