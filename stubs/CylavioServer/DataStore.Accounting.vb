' Stands in for 001's web service: the tables of the accounting job area (bills and assets, checks, invoice batches, owner payments, QuickBooks).

Partial Public Class DataStore

    Private Sub CreateAccountingAreaTables()
    End Sub

End Class
