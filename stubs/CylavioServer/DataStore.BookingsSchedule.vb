' Stands in for 001's web service: the tables of the BookingsSchedule job area.

Partial Public Class DataStore

    Private Sub CreateBookingsScheduleAreaTables()
    End Sub

End Class
