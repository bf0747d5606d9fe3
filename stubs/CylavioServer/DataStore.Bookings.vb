' Stands in for 001's web service: the tables of the Bookings job area.

Partial Public Class DataStore

    Private Sub CreateBookingsAreaTables()
    End Sub

End Class
