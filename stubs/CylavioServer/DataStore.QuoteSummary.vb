' Stands in for 001's web service: the tables of the booking and quote summary job area (saved quotes, the total summary, booking actions).

Partial Public Class DataStore

    Private Sub CreateQuoteSummaryAreaTables()
    End Sub

End Class
