' Stands in for 001's web service: the tables of the Settings job area.

Partial Public Class DataStore

    Private Sub CreateSettingsAreaTables()
    End Sub

End Class
