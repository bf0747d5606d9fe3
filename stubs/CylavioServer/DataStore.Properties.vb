' Stands in for 001's web service: the tables of the Properties job area.

Partial Public Class DataStore

    Private Sub CreatePropertiesAreaTables()
    End Sub

End Class
