' Stands in for 001's web service: the tables of the dashboard job area (notifications, voicemail).

Partial Public Class DataStore

    Private Sub CreateDashboardAreaTables()
    End Sub

End Class
