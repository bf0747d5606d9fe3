' Stands in for 001's web service: the tables of the Web Site and Marketing job area's pages (SEO, blog, reviews, news, page texts, custom pages, enquiries).

Partial Public Class DataStore

    Private Sub CreateWebPagesAreaTables()
    End Sub

End Class
