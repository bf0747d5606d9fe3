' Stands in for 001's web service: the tables of the Web Site and Marketing job area's pages (SEO, blog, reviews, news, page texts, custom pages, enquiries).

Partial Public Class DataStore

    ''' <summary>
    ''' An account's website pages: the texts of its fixed pages (WebPageTexts, one row per account,
    ''' in MCUserID), its meta tags and page settings (WebSEO, one row per account), its custom pages,
    ''' blog, news, the guests' reviews of its properties, the SEO reports made for it and the
    ''' enquiries its website received. UserID is the account whose website it is.
    ''' </summary>
    Private Sub CreateWebPagesAreaTables()
        Dim T As DataTable

        T = Define("WebPageTexts")
        Column(T, "MCUserID", GetType(Integer))
        For Each Name As String In {"HP_TopParagraph", "HP_BottomParagraph", "HP_AboutUs", "HP_Contact", "Testimonials"}
            Column(T, Name, GetType(String), "")
        Next

        T = Define("WebSEO")
        Column(T, "MCUserID", GetType(Integer))
        For Each Page As String In {"HomePage", "SearchPage", "AboutUsPage", "ContactPage", "BlogPage", "SiteMapPage"}
            For Each Name As String In {"Title", "MetaDescription", "MetaKeywords"}
                Column(T, Page & Name, GetType(String), "")
            Next
        Next
        For Each Name As String In {"BlogTopParagraph", "SiteMapText", "SEOKeywords"}
            Column(T, Name, GetType(String), "")
        Next
        ' The news box's size and place on the page, in pixels.
        Column(T, "NewsWidth", GetType(Integer), 200)
        Column(T, "NewsHeight", GetType(Integer), 300)
        Column(T, "NewsMargin", GetType(Integer), 5)
        Column(T, "NewsTop", GetType(Integer), 0)
        Column(T, "NewsLeft", GetType(Integer), 0)
        Column(T, "EnableReviews", GetType(Boolean), False)

        T = Define("WebMCPages")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        For Each Name As String In {"PageName", "PageTitle", "MetaDescription", "MetaKeywords", "HeaderHTML", "PageHTML"}
            Column(T, Name, GetType(String), "")
        Next

        T = Define("BlogCategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "CategoryName", GetType(String), "")
        Column(T, "DateAdded", GetType(Date))

        ' BlogText holds the entry's HTML.
        T = Define("BlogEntries")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "CategoryID", GetType(Integer))
        Column(T, "DateAdded", GetType(Date))
        Column(T, "Title", GetType(String), "")
        Column(T, "Enabled", GetType(Boolean), True)
        Column(T, "BlogText", GetType(String), "")

        T = Define("GuestReviews")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "GuestName", GetType(String), "")
        Column(T, "GuestEmail", GetType(String), "")
        Column(T, "ReviewDate", GetType(Date))
        Column(T, "StarRating", GetType(Integer), 5)
        Column(T, "ShowGuestName", GetType(Boolean), True)
        Column(T, "Approved", GetType(Boolean), False)
        Column(T, "Review", GetType(String), "")

        T = Define("NewsItems")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        For Each Name As String In {"Title", "Text", "URL"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "SortOrder", GetType(Integer), 0)
        Column(T, "Enabled", GetType(Boolean), False)

        ' SEOScore is a percentage; the report itself is ReportFileName.pdf in the account's
        ' SEOReports folder on the web server.
        T = Define("SEOReports")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "ReportDate", GetType(Date))
        Column(T, "SEOScore", GetType(Integer), 0)
        Column(T, "ReportFileName", GetType(String), "")

        ' PartySize -1 is not specified, 0 not known, 99 more than 20.
        T = Define("WebEnquiries")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer), 0)
        For Each Name As String In {"ContactName", "Email", "Telephone", "Origin", "Comments"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "EnquiryDate", GetType(Date))
        Column(T, "ArrivalDate", GetType(Date))
        Column(T, "DepartureDate", GetType(Date))
        Column(T, "PartySize", GetType(Integer), -1)
    End Sub

End Class
