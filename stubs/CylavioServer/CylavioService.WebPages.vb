' Stands in for the Cylavio web service: the website page operations of /Cylavio.asmx (home-page
' paragraphs, About Us, contact form, testimonials, custom pages, meta tags, SEO reports, blog,
' guest reviews, news, web enquiries).
Imports System.Net
Imports System.Text
Imports System.Xml.Serialization

Partial Public Class CylavioService

#Region "Page texts"

    ''' <summary>
    ''' One of the signed-in account's page texts (a column of WebPageTexts); "" until it saves one.
    ''' </summary>
    Private Function PageText(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Name As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return CStr(Store.SettingsRowOf("WebPageTexts", UserID)(Name))
        End SyncLock
    End Function

    ''' <summary>
    ''' Stores one of the signed-in account's page texts. "" when saved.
    ''' </summary>
    Private Function SavePageText(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Name As String, ByVal Text As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Row As DataRow = Store.SettingsRowOf("WebPageTexts", UserID)
            Row(Name) = If(Text, "")
            If Row.RowState = DataRowState.Detached Then Store.Table("WebPageTexts").Rows.Add(Row)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function GetHomePageTopParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
        Return PageText(Username, Password, LoggedOnUserID, "HP_TopParagraph")
    End Function

    Public Function SaveHomePageTopParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_TopParagraph As String) As String
        Return SavePageText(Username, Password, LoggedOnUserID, "HP_TopParagraph", HP_TopParagraph)
    End Function

    Public Function GetHomePageBottomParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
        Return PageText(Username, Password, LoggedOnUserID, "HP_BottomParagraph")
    End Function

    Public Function SaveHomePageBottomParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_BottomParagraph As String) As String
        Return SavePageText(Username, Password, LoggedOnUserID, "HP_BottomParagraph", HP_BottomParagraph)
    End Function

    Public Function GetAboutUs(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
        Return PageText(Username, Password, LoggedOnUserID, "HP_AboutUs")
    End Function

    Public Function SaveAboutUs(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_AboutUs As String) As String
        Return SavePageText(Username, Password, LoggedOnUserID, "HP_AboutUs", HP_AboutUs)
    End Function

    Public Function GetContactForm(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
        Return PageText(Username, Password, LoggedOnUserID, "HP_Contact")
    End Function

    Public Function SaveContactForm(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_Contact As String) As String
        Return SavePageText(Username, Password, LoggedOnUserID, "HP_Contact", HP_Contact)
    End Function

    Public Function GetTestimonials(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer) As String
        Return PageText(Username, Password, LoggedonUserID, "Testimonials")
    End Function

    Public Function SaveTestimonials(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer, ByVal Testimonial As String) As String
        Return SavePageText(Username, Password, LoggedonUserID, "Testimonials", Testimonial)
    End Function

#End Region

#Region "Custom web pages"

    ''' <summary>
    ''' The account's own pages (WebMCPages: ID, UserID, PageName, PageTitle, MetaDescription,
    ''' MetaKeywords, HeaderHTML, PageHTML; NamesOnly: ID and PageName), by name.
    ''' </summary>
    Public Function GetCustomWebPages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NamesOnly As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Pages As DataTable = If(NamesOnly, NewTable("WebMCPages", "ID:Int32 PageName:String"), Store.Table("WebMCPages").Clone)
            For Each P As DataRow In PagesOf(UserID).OrderBy(Function(R) CStr(R("PageName")))
                Pages.Rows.Add(Pages.Columns.Cast(Of DataColumn).Select(Function(C) P(C.ColumnName)).ToArray)
            Next
            Return Pack(Pages)
        End SyncLock
    End Function

    Private Function PagesOf(ByVal UserID As Integer) As IEnumerable(Of DataRow)
        Return Store.Table("WebMCPages").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("UserID")) = UserID)
    End Function

    ''' <summary>
    ''' Adds a page; its ID, or 0 when the name is not a file name of letters, digits, "-" and "_" or
    ''' the account has a page of that name.
    ''' </summary>
    Public Function AddCustomWebPage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PageName As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            PageName = If(PageName, "")
            If PageName = "" OrElse Not PageName.All(Function(C) Char.IsLetterOrDigit(C) OrElse C = "-"c OrElse C = "_"c) Then Return 0
            If PagesOf(UserID).Any(Function(R) String.Equals(CStr(R("PageName")), PageName, StringComparison.OrdinalIgnoreCase)) Then Return 0
            Dim Pages As DataTable = Store.Table("WebMCPages")
            Dim Page As DataRow = Pages.NewRow
            Page("ID") = Store.NewID(Pages)
            Page("UserID") = UserID
            Page("PageName") = PageName
            Page("PageTitle") = If(PageTitle, "")
            Page("MetaDescription") = If(MetaDescription, "")
            Page("MetaKeywords") = If(MetaKeywords, "")
            Pages.Rows.Add(Page)
            Store.Save()
            Return CInt(Page("ID"))
        End SyncLock
    End Function

    Public Function DeleteCustomWebPage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal PageName As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Page As DataRow = PagesOf(UserID).FirstOrDefault(Function(R) CInt(R("ID")) = RowID AndAlso CStr(R("PageName")) = PageName)
            If Page Is Nothing Then Return "There is no page " & PageName
            Page.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the edited pages (titles, meta tags, header and page HTML). "" when saved.
    ''' </summary>
    Public Function SaveCustomWebPages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPages As DataSet) As String
        Return SaveOwnList(Username, Password, UserID, dsPages, "WebMCPages")
    End Function

    ''' <summary>
    ''' Applies the changed rows of one of the account's lists (rows with a UserID column).
    ''' </summary>
    Private Function SaveOwnList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Changes As DataSet, ByVal TableName As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If Changes Is Nothing OrElse Changes.Tables.Count = 0 Then Return ""
            Store.SaveRowsOfCompany(TableName, UserID, Changes.Tables(0), "UserID")
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Meta tags and SEO reports"

    ''' <summary>
    ''' The account's meta tags and page settings: one WebSEO row (the defaults until it saves).
    ''' </summary>
    Public Function GetWebSEO(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim SEO As DataTable = Store.Table("WebSEO").Clone
            SEO.Rows.Add(Store.SettingsRowOf("WebSEO", MCUserID).ItemArray)
            Return Pack(SEO)
        End SyncLock
    End Function

    Public Function SaveWebSEO(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Return ""
            Dim Row As DataRow = Store.SettingsRowOf("WebSEO", MCUserID)
            DataStore.CopyValues(ds.Tables(0).Rows(0), Row)
            Row("MCUserID") = MCUserID
            If Row.RowState = DataRowState.Detached Then Store.Table("WebSEO").Rows.Add(Row)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The SEO reports made for the account (ID, ReportDate, SEOScore, ReportFileName), by date.
    ''' </summary>
    Public Function GetSEOReports(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Reports As DataTable = NewTable("SEOReports", "ID:Int32 ReportDate:DateTime SEOScore:Int32 ReportFileName:String")
            For Each R As DataRow In Store.Table("SEOReports").Rows.Cast(Of DataRow).Where(Function(S) CInt(S("UserID")) = UserID).OrderBy(Function(S) CDate(S("ReportDate")))
                Reports.Rows.Add(R("ID"), R("ReportDate"), R("SEOScore"), R("ReportFileName"))
            Next
            Return Pack(Reports)
        End SyncLock
    End Function

#End Region

#Region "Blog"

    Private Function BlogCategoriesOf(ByVal UserID As Integer) As IEnumerable(Of DataRow)
        Return Store.Table("BlogCategories").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("UserID")) = UserID)
    End Function

    Private Function BlogEntryOf(ByVal UserID As Integer, ByVal BlogID As Integer) As DataRow
        Dim Entry As DataRow = Store.Table("BlogEntries").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = BlogID AndAlso CInt(R("UserID")) = UserID)
        If Entry Is Nothing Then Throw New Exception("There is no blog entry with ID " & BlogID)
        Return Entry
    End Function

    ''' <summary>
    ''' The account's blog categories (BlogCategories: ID, UserID, CategoryName, DateAdded), in the
    ''' order they were added.
    ''' </summary>
    Public Function GetBlogCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Categories As DataTable = Store.Table("BlogCategories").Clone
            For Each C As DataRow In BlogCategoriesOf(UserID).OrderBy(Function(R) CInt(R("ID")))
                Categories.Rows.Add(C.ItemArray)
            Next
            Return Pack(Categories)
        End SyncLock
    End Function

    Public Function AddBlogCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryName As String, ByVal DateAdded As Date) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Categories As DataTable = Store.Table("BlogCategories")
            Dim C As DataRow = Categories.NewRow
            C("ID") = Store.NewID(Categories)
            C("UserID") = UserID
            C("CategoryName") = If(CategoryName, "")
            C("DateAdded") = DateAdded
            Categories.Rows.Add(C)
            Store.Save()
            Return CInt(C("ID"))
        End SyncLock
    End Function

    Public Function BlogCategoryContainEntries(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return Store.Table("BlogEntries").Rows.Cast(Of DataRow).Any(Function(R) CInt(R("UserID")) = UserID AndAlso CInt(R("CategoryID")) = CategoryID)
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a category that holds no entries. "" when deleted.
    ''' </summary>
    Public Function DeleteBlogCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim C As DataRow = BlogCategoriesOf(UserID).FirstOrDefault(Function(R) CInt(R("ID")) = CategoryID)
            If C Is Nothing Then Return "There is no blog category with ID " & CategoryID
            If Store.Table("BlogEntries").Rows.Cast(Of DataRow).Any(Function(R) CInt(R("UserID")) = UserID AndAlso CInt(R("CategoryID")) = CategoryID) Then Return "Please remove any blog entries from this category before deleting it"
            C.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function SaveBlogCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        Return SaveOwnList(Username, Password, UserID, ds, "BlogCategories")
    End Function

    ''' <summary>
    ''' The account's blog entries without their text (BlogEntries: ID, CategoryID, DateAdded,
    ''' Title, Enabled), newest first.
    ''' </summary>
    Public Function GetBlogEntries(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Entries As DataTable = NewTable("BlogEntries", "ID:Int32 CategoryID:Int32 DateAdded:DateTime Title:String Enabled:Boolean")
            For Each E As DataRow In Store.Table("BlogEntries").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("UserID")) = UserID).OrderByDescending(Function(R) CDate(R("DateAdded"))).ThenByDescending(Function(R) CInt(R("ID")))
                Entries.Rows.Add(E("ID"), E("CategoryID"), E("DateAdded"), E("Title"), E("Enabled"))
            Next
            Return Pack(Entries)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds an entry, with no text yet, to one of the account's categories; its ID (0 for a category
    ''' the account does not have).
    ''' </summary>
    Public Function AddBlogEntry(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateAdded As Date, ByVal CategoryID As Integer, ByVal Title As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If Not BlogCategoriesOf(UserID).Any(Function(R) CInt(R("ID")) = CategoryID) Then Return 0
            Dim Entries As DataTable = Store.Table("BlogEntries")
            Dim E As DataRow = Entries.NewRow
            E("ID") = Store.NewID(Entries)
            E("UserID") = UserID
            E("CategoryID") = CategoryID
            E("DateAdded") = DateAdded
            E("Title") = If(Title, "")
            Entries.Rows.Add(E)
            Store.Save()
            Return CInt(E("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the edited entries' category, date, title and whether they show. "" when saved.
    ''' </summary>
    Public Function SaveBlogEntries(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        Return SaveOwnList(Username, Password, UserID, ds, "BlogEntries")
    End Function

    Public Function DeleteBlogEntry(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            BlogEntryOf(UserID, BlogID).Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function GetBlogText(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return CStr(BlogEntryOf(UserID, BlogID)("BlogText"))
        End SyncLock
    End Function

    Public Function SaveBlogText(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal Text As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            BlogEntryOf(UserID, BlogID)("BlogText") = If(Text, "")
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Guest reviews"

    ''' <summary>
    ''' The guests' reviews of a property (PropertyID 0: of all the account's properties) that are
    ''' approved, not approved or either (GuestReviews: ID, PropertyID, GuestName, GuestEmail,
    ''' ReviewDate, StarRating, ShowGuestName, Approved, Review), newest first.
    ''' </summary>
    Public Function GetGuestReviews(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ApprovalType As eGuestReviewsApprovalType) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim PropertyIDs As New HashSet(Of Integer)
            If PropertyID = 0 Then
                PropertyIDs.UnionWith(Store.PropertiesOf(UserID).Select(Function(P) CInt(P("ID"))))
            Else
                PropertyIDs.Add(CInt(PropertyOf(UserID, PropertyID)("ID")))
            End If
            Dim Reviews As DataTable = Store.Table("GuestReviews").Clone
            For Each R As DataRow In Store.Table("GuestReviews").Rows.Cast(Of DataRow).Where(Function(G) PropertyIDs.Contains(CInt(G("PropertyID")))).OrderByDescending(Function(G) CDate(G("ReviewDate"))).ThenByDescending(Function(G) CInt(G("ID")))
                If ApprovalType = eGuestReviewsApprovalType.ApprovedOnly AndAlso Not CBool(R("Approved")) Then Continue For
                If ApprovalType = eGuestReviewsApprovalType.UnapprovedOnly AndAlso CBool(R("Approved")) Then Continue For
                Reviews.Rows.Add(R.ItemArray)
            Next
            Return Pack(Reviews)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds an empty, unapproved review of today to one of the account's properties; its ID.
    ''' </summary>
    Public Function AddGuestReview(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            PropertyOf(UserID, PropertyID)
            Dim Reviews As DataTable = Store.Table("GuestReviews")
            Dim R As DataRow = Reviews.NewRow
            R("ID") = Store.NewID(Reviews)
            R("PropertyID") = PropertyID
            R("ReviewDate") = Date.Today
            Reviews.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    Public Function DeleteGuestReview(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ReviewID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            PropertyOf(UserID, PropertyID)
            Dim R As DataRow = Store.Table("GuestReviews").Rows.Cast(Of DataRow).FirstOrDefault(Function(G) CInt(G("ID")) = ReviewID AndAlso CInt(G("PropertyID")) = PropertyID)
            If R Is Nothing Then Return "There is no review with ID " & ReviewID
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the edited reviews of the account's properties. "" when saved.
    ''' </summary>
    Public Function SaveGuestReviews(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each Changed As DataRow In ds.Tables(0).Rows
                If Changed.RowState <> DataRowState.Modified Then Continue For
                Dim Stored As DataRow = Store.Table("GuestReviews").Rows.Cast(Of DataRow).FirstOrDefault(Function(G) CInt(G("ID")) = CInt(Changed("ID")))
                If Stored Is Nothing Then Return "There is no review with ID " & CInt(Changed("ID"))
                PropertyOf(UserID, CInt(Stored("PropertyID")))
                PropertyOf(UserID, CInt(Changed("PropertyID")))
                DataStore.CopyValues(Changed, Stored)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "News"

    Private Function NewsOf(ByVal UserID As Integer) As IEnumerable(Of DataRow)
        Return Store.Table("NewsItems").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("UserID")) = UserID).OrderBy(Function(R) CInt(R("SortOrder"))).ThenBy(Function(R) CInt(R("ID")))
    End Function

    ''' <summary>
    ''' The account's news items (NewsItems: ID, UserID, Title, Text, URL, SortOrder, Enabled), in
    ''' their order.
    ''' </summary>
    Public Function GetNewItems(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim News As DataTable = Store.Table("NewsItems").Clone
            For Each N As DataRow In NewsOf(UserID)
                News.Rows.Add(N.ItemArray)
            Next
            Return Pack(News)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds an empty news item, not yet shown, after the others; its ID.
    ''' </summary>
    Public Function AddNewsItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim News As DataTable = Store.Table("NewsItems")
            Dim N As DataRow = News.NewRow
            N("ID") = Store.NewID(News)
            N("UserID") = UserID
            N("SortOrder") = NewsOf(UserID).Select(Function(R) CInt(R("SortOrder"))).DefaultIfEmpty(0).Max + 1
            News.Rows.Add(N)
            Store.Save()
            Return CInt(N("ID"))
        End SyncLock
    End Function

    Public Function DeleteNewsItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim N As DataRow = NewsOf(UserID).FirstOrDefault(Function(R) CInt(R("ID")) = RowID)
            If N Is Nothing Then Return "There is no news item with ID " & RowID
            N.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function SaveNewsItems(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        Return SaveOwnList(Username, Password, UserID, ds, "NewsItems")
    End Function

    ''' <summary>
    ''' The HTML of the account's news box for a page of its site: the shown items in their order
    ''' (the title linked to the item's URL when it has one), in a box of the size and place the
    ''' account's SEO settings give.
    ''' </summary>
    Public Function GetNewsHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As String) As String
        SyncLock Store.Lock
            Dim ID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, ID)
            Dim SEO As DataRow = Store.SettingsRowOf("WebSEO", ID)
            Dim Html As New StringBuilder
            Html.AppendFormat("<div class=""cylavio-news"" style=""position:relative;top:{0}px;left:{1}px;width:{2}px;height:{3}px;overflow:auto"">",
                              SEO("NewsTop"), SEO("NewsLeft"), SEO("NewsWidth"), SEO("NewsHeight")).AppendLine()
            For Each N As DataRow In NewsOf(ID).Where(Function(R) CBool(R("Enabled")))
                Dim Title As String = WebUtility.HtmlEncode(CStr(N("Title")))
                If CStr(N("URL")) <> "" Then Title = "<a href=""" & WebUtility.HtmlEncode(CStr(N("URL"))) & """>" & Title & "</a>"
                Html.AppendFormat("<div style=""margin:{0}px""><b>{1}</b><br />{2}</div>", SEO("NewsMargin"), Title, WebUtility.HtmlEncode(CStr(N("Text")))).AppendLine()
            Next
            Html.Append("</div>")
            Return Html.ToString
        End SyncLock
    End Function

#End Region

#Region "Web enquiries"

    ''' <summary>
    ''' The enquiries the account's website received from FromDate to ToDate, also those about the
    ''' properties it sees (ID, ContactName, Email, Telephone, EnquiryDate, MCPropertyName,
    ''' ArrivalDate, DepartureDate, PartySize, Origin, Comments), newest first.
    ''' </summary>
    Public Function GetEnquiries(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date) As DataSet
        SyncLock Store.Lock
            Dim ID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, ID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(ID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Enquiries As DataTable = NewTable("Enquiries", "ID:Int32 ContactName:String Email:String Telephone:String EnquiryDate:DateTime MCPropertyName:String " &
                                                               "ArrivalDate:DateTime DepartureDate:DateTime PartySize:Int32 Origin:String Comments:String")
            For Each E As DataRow In Store.Table("WebEnquiries").Rows.Cast(Of DataRow).Where(Function(R) (CInt(R("UserID")) = ID OrElse Properties.ContainsKey(CInt(R("PropertyID")))) AndAlso InRange(R("EnquiryDate"), FromDate, ToDate)).
                                     OrderByDescending(Function(R) CDate(R("EnquiryDate")))
                Dim P As DataRow = Nothing
                Properties.TryGetValue(CInt(E("PropertyID")), P)
                Enquiries.Rows.Add(E("ID"), E("ContactName"), E("Email"), E("Telephone"), E("EnquiryDate"), If(P Is Nothing, "", Store.NameOfProperty(P)),
                                   E("ArrivalDate"), E("DepartureDate"), E("PartySize"), E("Origin"), E("Comments"))
            Next
            Return Pack(Enquiries)
        End SyncLock
    End Function

    Public Function DeleteEnquiry(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal EnquiryID As Integer) As String
        SyncLock Store.Lock
            Dim ID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, ID)
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(ID)
            Dim E As DataRow = Store.Table("WebEnquiries").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = EnquiryID AndAlso
                                   (CInt(R("UserID")) = ID OrElse Properties.Any(Function(P) CInt(P("ID")) = CInt(R("PropertyID")))))
            If E Is Nothing Then Return "There is no enquiry with ID " & EnquiryID
            E.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class

''' <summary>
''' Which guest reviews GetGuestReviews lists.
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum eGuestReviewsApprovalType
    All
    UnapprovedOnly
    ApprovedOnly
End Enum
