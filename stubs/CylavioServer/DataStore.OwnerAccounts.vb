' Stands in for 001's web service: the tables of the OwnerAccounts job area.

Partial Public Class DataStore

    Private Sub CreateOwnerAccountsAreaTables()
    End Sub

End Class
