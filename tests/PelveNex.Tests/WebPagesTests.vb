Imports System.IO
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The website page jobs of a management company: the texts of its fixed pages, its custom pages,
''' its meta tags and news, its blog with its categories, and the enquiries its site received.
''' </summary>
Public Class WebPagesTests

    <Fact>
    Public Sub ThePageTextsLoadAndSaveThroughTheirPanels()
        Using Job As New WebPagesJob
            SyncLock Job.Store.Lock
                Job.Store.Table("WebPageTexts").Rows.Add(NewRow(Job.Store, "WebPageTexts", New Dictionary(Of String, Object) From {
                    {"MCUserID", 1}, {"HP_TopParagraph", "<p>Welcome</p>"}, {"HP_BottomParagraph", "<p>See you soon</p>"}, {"HP_AboutUs", "<p>Since 1999</p>"},
                    {"HP_Contact", "<p>Write to us</p>"}, {"Testimonials", "<p>Lovely stay</p>"}}))
                Job.Store.Save()
            End SyncLock
            Dim Main As frmCylavio = MainForm()
            ' The menu item's screen, its panel and editor, the text stored, the text typed and where
            ' it is kept.
            Dim Pages = {
                New With {.Show = CType(AddressOf Main.ShowHomePageTopParagraph, Action), .Panel = "pnlHomePageTopParagraph", .Editor = "HTML1",
                          .Stored = "<p>Welcome</p>", .Typed = "<p>Villas by the sea</p>", .Column = "HP_TopParagraph"},
                New With {.Show = CType(AddressOf Main.ShowHomePageBottomParagraph, Action), .Panel = "pnlHomePageBottomParagraph", .Editor = "HTML1",
                          .Stored = "<p>See you soon</p>", .Typed = "<p>Book today</p>", .Column = "HP_BottomParagraph"},
                New With {.Show = CType(AddressOf Main.ShowAboutUs, Action), .Panel = "pnlAboutUs", .Editor = "HTML1",
                          .Stored = "<p>Since 1999</p>", .Typed = "<p>Family run</p>", .Column = "HP_AboutUs"},
                New With {.Show = CType(AddressOf Main.ShowWebsiteContactForm, Action), .Panel = "pnlContactForm", .Editor = "HTML1",
                          .Stored = "<p>Write to us</p>", .Typed = "<p>Call us</p>", .Column = "HP_Contact"},
                New With {.Show = CType(AddressOf Main.ShowTestimonials, Action), .Panel = "pnlTestimonials", .Editor = "HTMLTestimonials",
                          .Stored = "<p>Lovely stay</p>", .Typed = "<p>Best holiday</p>", .Column = "Testimonials"}}
            For Each Page In Pages
                Page.Show.Invoke()
                Dim HtmlBox As Object = Editor(GeneralValue(Page.Panel), Page.Editor)
                Assert.Equal(Page.Stored, CStr(HtmlBox.BodyHtml))
                HtmlBox.BodyHtml = Page.Typed
            Next
            ' The Save button.
            Main.SaveAllSettings()
            Assert.Empty(Job.Answers.Texts)
            SyncLock Job.Store.Lock
                Dim Texts As DataRow = Job.Store.Table("WebPageTexts").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("MCUserID")) = 1)
                For Each Page In Pages
                    Assert.Equal(Page.Typed, CStr(Texts(Page.Column)))
                Next
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ACustomPageIsAddedEditedAndAnotherDeleted()
        Using Job As New WebPagesJob
            SyncLock Job.Store.Lock
                Job.Store.Table("WebMCPages").Rows.Add(NewRow(Job.Store, "WebMCPages", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"UserID", 1}, {"PageName", "rates"}, {"PageTitle", "Our rates"}, {"PageHTML", "<p>From $99</p>"}}))
                Job.Store.Save()
            End SyncLock
            MainForm().ShowCustomWebPages()
            Dim Panel As PanelCustomWebPages = GeneralValue("pnlEditWebpages")
            Dim BSWebPages As BindingSource = Member(Of BindingSource)(Panel, "BSWebPages")
            Assert.Equal(1, BSWebPages.Count)
            Assert.Equal("<p>From $99</p>", CStr(Editor(Panel, "HTMLCustomPages").BodyHtml))

            ' A file name with a space is refused.
            Click(Panel, "btnAdd")
            Member(Of Control)(Panel, "txtNewPageFileName").Text = "our villas"
            Click(Panel, "btnAddPage")
            Assert.Contains("Error adding page: 0", Job.Answers.Texts)
            Click(Panel, "btnAdd")
            Member(Of Control)(Panel, "txtNewPageFileName").Text = "villas"
            Member(Of Control)(Panel, "txtNewPageTitle").Text = "Our villas"
            Click(Panel, "btnAddPage")
            Assert.Equal(2, BSWebPages.Count)
            Assert.Equal("villas", CStr(BSWebPages.Current("PageName")))

            ' The page's text is typed in the editor and saved with the Save button.
            Dim PageEditor As Object = Editor(Panel, "HTMLCustomPages")
            PageEditor.BodyHtml = "<p>Three villas</p>"
            ' What leaving the editor does.
            CType(PageEditor, Control).DataBindings(0).WriteValue()
            MainForm().SaveAllSettings()
            SyncLock Job.Store.Lock
                Dim Villas As DataRow = Job.Store.Table("WebMCPages").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("PageName")) = "villas")
                Assert.Equal("Our villas", CStr(Villas("PageTitle")))
                Assert.Equal("<p>Three villas</p>", CStr(Villas("PageHTML")))
            End SyncLock

            BSWebPages.Position = BSWebPages.Find("PageName", "rates")
            Job.Answers.Answer("this page can not be undeleted", DialogResult.Yes)
            Click(Panel, "btnDeletePage")
            Assert.Equal(1, BSWebPages.Count)
            SyncLock Job.Store.Lock
                Assert.Equal({"villas"}, Job.Store.Table("WebMCPages").Rows.Cast(Of DataRow).Select(Function(R) CStr(R("PageName"))).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheMetaTagsAndNewsItemsAreSaved()
        Using Job As New WebPagesJob
            SyncLock Job.Store.Lock
                Job.Store.Table("WebSEO").Rows.Add(NewRow(Job.Store, "WebSEO", New Dictionary(Of String, Object) From {
                    {"MCUserID", 1}, {"HomePageTitle", "Sunny Rentals"}}))
                Job.Store.Save()
            End SyncLock
            MainForm().ShowSEO()
            Dim Panel As PanelWebSearchEngines = GeneralValue("pnlWebSearchEngines")
            Assert.Equal("Sunny Rentals", Member(Of Control)(Panel, "txtHomePageTitle").Text)
            ' The user opens the Contact Page group and types there too.
            Member(Of DevExpress.XtraNavBar.NavBarGroup)(Panel, "NavBarGroup4").Expanded = True
            Application.DoEvents()
            For Each Typed As KeyValuePair(Of String, String) In {New KeyValuePair(Of String, String)("txtHomePageTitle", "Sunny Rentals Florida villas"),
                                                                New KeyValuePair(Of String, String)("txtContactPageMetaKeywords", "villa, contact")}
                Dim Box As Control = Member(Of Control)(Panel, Typed.Key)
                Box.Text = Typed.Value
                ' What leaving the box does.
                Box.DataBindings(0).WriteValue()
            Next

            ' The News tab: an item is added, given a title and shown.
            Dim TabMain As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "TabMain")
            TabMain.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbNews")
            Click(Panel, "btnAddNews")
            Dim BSNews As BindingSource = Member(Of BindingSource)(Panel, "BSNews")
            Assert.Equal(1, BSNews.Count)
            BSNews.Current("Title") = "Pool reopened"
            BSNews.Current("Enabled") = True
            MainForm().SaveAllSettings()
            Assert.Empty(Job.Answers.Texts)
            SyncLock Job.Store.Lock
                Dim SEO As DataRow = Job.Store.Table("WebSEO").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("MCUserID")) = 1)
                Assert.Equal("Sunny Rentals Florida villas", CStr(SEO("HomePageTitle")))
                Assert.Equal("villa, contact", CStr(SEO("ContactPageMetaKeywords")))
                Dim News As DataRow = Job.Store.Table("NewsItems").Rows.Cast(Of DataRow).Single()
                Assert.Equal("Pool reopened", CStr(News("Title")))
                Assert.True(CBool(News("Enabled")))
            End SyncLock

            Job.Answers.Answer("Are you sure you want to delete news item", DialogResult.Yes)
            Click(Panel, "btnDeleteNews")
            Assert.Equal(0, BSNews.Count)
            SyncLock Job.Store.Lock
                Assert.Equal(0, Job.Store.Table("NewsItems").Rows.Count)
            End SyncLock

            ' A new item's title, then another tab and back: the title is kept.
            Click(Panel, "btnAddNews")
            BSNews.Current("Title") = "Spa open"
            TabMain.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbSEOReports")
            TabMain.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbNews")
            Assert.Equal("Spa open", CStr(BSNews.Current("Title")))
        End Using
    End Sub

    <Fact>
    Public Sub ABlogCategoryIsAddedAndAnEntryWrittenInIt()
        Using Job As New WebPagesJob
            MainForm().ShowSEO()
            Dim Panel As PanelWebSearchEngines = GeneralValue("pnlWebSearchEngines")
            Dim TabMain As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "TabMain")
            TabMain.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbBlog")
            ' No category yet: entries can't be added.
            Assert.Contains(Job.Answers.Texts, Function(T) T.StartsWith("You must add at least 1 blog category"))
            Assert.False(Member(Of Control)(Panel, "grpBlogControls").Enabled)

            ' "Categories ...": New, the name typed over "New Category", OK.
            Using Categories As New FormAnswerer(Function(F) TypeOf F Is frmBlogCategories,
                                                 Sub(F)
                                                     Click(F, "btnNewCategory")
                                                     Dim BS As BindingSource = Member(Of BindingSource)(F, "BSBlogCategories")
                                                     Assert.Equal("New Category", CStr(BS.Current("CategoryName")))
                                                     BS.Current("CategoryName") = "Local events"
                                                     Click(F, "btnOK")
                                                 End Sub)
                Click(Panel, "btnEditBlogCategories")
            End Using
            Assert.True(Member(Of Control)(Panel, "grpBlogControls").Enabled)
            Dim CategoryID As Integer
            SyncLock Job.Store.Lock
                Dim Category As DataRow = Job.Store.Table("BlogCategories").Rows.Cast(Of DataRow).Single()
                Assert.Equal("Local events", CStr(Category("CategoryName")))
                CategoryID = CInt(Category("ID"))
            End SyncLock

            ' "Add": the entry's title; "Edit": its text.
            Using AddEntry As New FormAnswerer(Function(F) TypeOf F Is frmAddBlogItem,
                                               Sub(F)
                                                   Member(Of Object)(F, "txtTitle").EditValue = "Spring festival"
                                                   F.DialogResult = DialogResult.OK
                                               End Sub)
                Click(Panel, "btnAddBlogEntry")
            End Using
            Using EditEntry As New FormAnswerer(Function(F) TypeOf F Is frmHTMLEditor,
                                                Sub(F)
                                                    Editor(F, "PanelHTMLEditor1").BodyHtml = "<p>Music in the park</p>"
                                                    F.DialogResult = DialogResult.OK
                                                End Sub)
                Click(Panel, "btnEditBlogEntry")
            End Using
            Dim BSBlog As BindingSource = Member(Of BindingSource)(Panel, "BSBlog")
            Assert.Equal(1, BSBlog.Count)
            Assert.Equal("Spring festival", CStr(BSBlog.Current("Title")))
            SyncLock Job.Store.Lock
                Dim Entry As DataRow = Job.Store.Table("BlogEntries").Rows.Cast(Of DataRow).Single()
                Assert.Equal(CategoryID, CInt(Entry("CategoryID")))
                Assert.Equal(Date.Today, CDate(Entry("DateAdded")))
                Assert.Equal("<p>Music in the park</p>", CStr(Entry("BlogText")))
            End SyncLock
            ' An edit that is cancelled is not saved.
            Using EditEntry As New FormAnswerer(Function(F) TypeOf F Is frmHTMLEditor,
                                                Sub(F)
                                                    Editor(F, "PanelHTMLEditor1").BodyHtml = "<p>Draft</p>"
                                                    F.DialogResult = DialogResult.Cancel
                                                End Sub)
                Click(Panel, "btnEditBlogEntry")
            End Using
            SyncLock Job.Store.Lock
                Assert.Equal("<p>Music in the park</p>", CStr(Job.Store.Table("BlogEntries").Rows(0)("BlogText")))
            End SyncLock

            ' A category that holds an entry can't be deleted.
            Using Categories As New FormAnswerer(Function(F) TypeOf F Is frmBlogCategories,
                                                 Sub(F)
                                                     Click(F, "btnDeleteCategory")
                                                     Click(F, "btnOK")
                                                 End Sub)
                Click(Panel, "btnEditBlogCategories")
            End Using
            Assert.Contains("Please remove any blog entries from this category before deleting it", Job.Answers.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal(1, Job.Store.Table("BlogCategories").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheEnquiriesOfThePeriodAreListedAndOneDeleted()
        Using Job As New WebPagesJob
            SyncLock Job.Store.Lock
                For Each Enquiry In {New With {.ID = 1, .Name = "Ann Guest", .Days = -3}, New With {.ID = 2, .Name = "Bob Early", .Days = -100}}
                    Job.Store.Table("WebEnquiries").Rows.Add(NewRow(Job.Store, "WebEnquiries", New Dictionary(Of String, Object) From {
                        {"ID", Enquiry.ID}, {"UserID", 1}, {"PropertyID", 10}, {"ContactName", Enquiry.Name}, {"Email", "guest@example.com"},
                        {"EnquiryDate", Date.Today.AddDays(Enquiry.Days)}, {"ArrivalDate", Date.Today.AddDays(30)}, {"DepartureDate", Date.Today.AddDays(37)}, {"PartySize", 4}}))
                Next
                Job.Store.Save()
            End SyncLock
            ' The "Website Editor" button, then the menu's "View Web Enquiries": those of the last two
            ' months.
            Click(MainForm(), "btnWebsiteEditor")
            ClickNav(MainForm(), "navviewenquiries")
            Dim Panel As PanelViewWebEnquiries = GeneralValue("pnlViewWebEnquiries")
            Dim BSEnquiries As BindingSource = Member(Of BindingSource)(Panel, "BSEnquiries")
            Assert.Equal(1, BSEnquiries.Count)
            Assert.Equal("Ann Guest", Member(Of Control)(Panel, "lblGuestName").Text)
            Assert.Equal("Villa Sol", Member(Of Control)(Panel, "lblProperty").Text)
            Assert.Equal("7", Member(Of Control)(Panel, "lblNights").Text)

            Job.Answers.Answer("Are you sure you would like to delete the selected Enquiry?", DialogResult.Yes)
            Click(Panel, "btnDelete")
            Assert.Equal(0, BSEnquiries.Count)
            SyncLock Job.Store.Lock
                Assert.Equal({"Bob Early"}, Job.Store.Table("WebEnquiries").Rows.Cast(Of DataRow).Select(Function(R) CStr(R("ContactName"))).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TemplateEditsTheServiceRefusesStayWhenATemplateIsAdded()
        Using Job As New WebPagesJob
            SyncLock Job.Store.Lock
                For Each T As Object() In {New Object() {1, "Welcome"}, New Object() {2, "Reminder"}}
                    Job.Store.Table("EmailTemplates").Rows.Add(NewRow(Job.Store, "EmailTemplates", New Dictionary(Of String, Object) From {
                        {"ID", T(0)}, {"MCUserID", 1}, {"TemplateName", T(1)}}))
                Next
                Job.Store.Save()
            End SyncLock
            MainForm().ShowTemplates()
            Dim Panel As panelNewsLettersTemplates = GeneralValue("pnlTemplates")
            Dim Templates As BindingSource = Member(Of BindingSource)(Panel, "BSTemplates")
            Dim Welcome As DataRowView = Templates.Cast(Of DataRowView).Single(Function(R) CStr(R("TemplateName")) = "Welcome")
            Welcome("Subject") = "Welcome to [MCCompanyName]"
            Templates.Cast(Of DataRowView).Single(Function(R) CStr(R("TemplateName")) = "Reminder")("Subject") = "Your balance is due"
            ' Meanwhile the reminder is deleted at another desk, so the service refuses the save.
            SyncLock Job.Store.Lock
                Job.Store.Table("EmailTemplates").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 2).Delete()
                Job.Store.Save()
            End SyncLock
            Member(Of DevExpress.XtraEditors.TextEdit)(Panel, "txtNewTemplateDescription").Text = "Newsletter"
            Click(Panel, "btnAddTemplate")
            Assert.Contains("Error saving email templates: There is no template with ID 2", Job.Answers.Texts)
            ' The edits are still there, not replaced by the list read again.
            Assert.Equal("Welcome to [MCCompanyName]", CStr(Templates.Cast(Of DataRowView).Single(Function(R) CInt(R("ID")) = 1)("Subject")))
        End Using
    End Sub

    <Fact>
    Public Sub AQuoteTemplateMadeTheDefaultKeepsItsUnsavedSubject()
        Using Job As New WebPagesJob
            SyncLock Job.Store.Lock
                Job.Store.Table("EmailTemplates").Rows.Add(NewRow(Job.Store, "EmailTemplates", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"MCUserID", 1}, {"TemplateName", "Quote"}, {"TemplateCategory", 7}}))
                Job.Store.Save()
            End SyncLock
            MainForm().ShowTemplates()
            Dim Panel As panelNewsLettersTemplates = GeneralValue("pnlTemplates")
            Dim Templates As BindingSource = Member(Of BindingSource)(Panel, "BSTemplates")
            Templates.Current("Subject") = "Your quote from [MCCompanyName]"
            Job.Answers.Answer("Would you like to set this quote template as the default?", DialogResult.Yes)
            Click(Panel, "btnSetDefaultQuoteTemplate")
            Assert.Equal("Your quote from [MCCompanyName]", CStr(Templates.Current("Subject")))
            SyncLock Job.Store.Lock
                Dim Stored As DataRow = Job.Store.Table("EmailTemplates").Rows.Cast(Of DataRow).Single()
                Assert.True(CBool(Stored("IsDefault")))
                Assert.Equal("Your quote from [MCCompanyName]", CStr(Stored("Subject")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheConceptLabWindowWithItsTemplatesCloses()
        Using Job As New WebPagesJob
            Dim Templates As Integer
            Dim Closed As Boolean
            Using Windows As New FormAnswerer(Function(F) TypeOf F Is frmConceptLabMessage OrElse TypeOf F Is frmConcepts,
                                              Sub(F)
                                                  If TypeOf F Is frmConceptLabMessage Then
                                                      Click(F, "btnContinue")
                                                      Return
                                                  End If
                                                  Templates = AllControls(F).OfType(Of panelNewsLettersTemplates).Count
                                                  ' A user's close: the window's close message, as the window system delivers it.
                                                  GetType(Form).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                                      Invoke(F, New Object() {Message.Create(F.Handle, &H10, IntPtr.Zero, IntPtr.Zero)})
                                                  Closed = Not F.Visible
                                                  If Not Closed Then F.Dispose()
                                              End Sub)
                Click(MainForm(), "btnConceptLabs")
            End Using
            Assert.Equal(1, Templates)
            Assert.True(Closed)
        End Using
    End Sub

    ''' <summary>
    ''' The HTML editor (SpiceLogic's control) inside one of 001's editor panels.
    ''' </summary>
    Private Shared Function Editor(ByVal Owner As Object, ByVal PanelName As String) As Object
        Return Member(Of Object)(Member(Of Object)(Owner, PanelName), "HtmlEditor")
    End Function

    ''' <summary>
    ''' A company with its owner's property, signed on past the licence check with the SEO package;
    ''' message boxes are answered (Yes to those whose text holds words answered Yes), and at the end it
    ''' signs off, which saves what is open.
    ''' </summary>
    Private Class WebPagesJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Answers As New MessageBoxAnswers
        Private ReadOnly DataFile As String = NewDataFile("webpages-test")

        Public Sub New()
            SignedOut()
            Store = New CylavioServer.DataStore(DataFile)
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Store.Save()
            End SyncLock
            StartService(Store)
            ' The main window as the program shows it at its start (when this test runs first).
            If Not MainForm().Visible Then MainForm().Show()
            ' A real logon (the company's licence has expired, so 001 turns demo mode on), then past
            ' the licence check and with the SEO package in this process only.
            SignOnPastLicence("pw-test", "")
            CType(GeneralValue("eUser"), CylavioS.SecureUsers).SEOPackage = True
            Answers.Texts.Clear()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                SignedOut()
            Finally
                Answers.Dispose()
                File.Delete(DataFile)
            End Try
        End Sub
    End Class

End Class
