' Stands in for 001's web service: the tables of the Quotes Manager job area's settings (quote and tax settings, rate sets, cart extras).

Partial Public Class DataStore

    Private Sub CreateQuotesAreaTables()
    End Sub

End Class
