' Stands in for 001's web service: the tables of the Web Site and Marketing job area's settings (general web settings, third-party sites, themes, domains, descriptions, images, display and media player).

Partial Public Class DataStore

    Private Sub CreateWebsiteAreaTables()
    End Sub

End Class
