Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The Web Site &amp; Marketing jobs of a management company: description sets are added, their
''' items added, reordered and saved, and the set copied for agents; a property's photos are
''' listed, reordered, captioned, deleted and uploaded; domain names are added, made default and
''' deleted; the general website settings and currency conversions are saved and loaded; the
''' website's property order is saved; the previews, embed codes, custom pages and property map
''' are addressed on the company's site.
''' </summary>
Public Class WebsiteTests

    <Fact>
    Public Sub AddsDomainNamesMakesOneTheDefaultAndDeletesIt()
        Using Job As New ServiceJob(Of MessageBoxAnswerer)("web-domain-test", AddressOf SeedCompany)
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnWebsiteEditor")
            ClickNav(Main, "navwebdomainname")
            Dim Panel As PanelWebDomain = GeneralValue("pnlWebDomain")
            Assert.True(Panel.Visible)
            Dim Domains As BindingSource = Member(Of BindingSource)(Panel, "BSDomainNames")
            Assert.Equal(0, Domains.Count)

            ' The first domain becomes the default; a name without a dot is refused with the reason.
            For Each Name As String In {"http://Sunny-Rentals.example/", "www.sunny-villas.example", "nodot"}
                Edit(Panel, "txtNewDomainName").EditValue = Name
                Click(Panel, "btnAddDomainName")
            Next
            Assert.Equal(2, Domains.Count)
            Assert.Equal({"sunny-rentals.example", "www.sunny-villas.example"}, Rows(Domains).Select(Function(R) CStr(R("DomainName"))).ToArray)
            Assert.Equal({True, False}, Rows(Domains).Select(Function(R) CBool(R("DefaultDomain"))).ToArray)
            Assert.Equal({"Oops!"}, Job.Boxes.Captions.ToArray)
            Assert.Contains("not a valid domain name", Job.Boxes.Texts.Single)
            Assert.Equal("nodot", Edit(Panel, "txtNewDomainName").Text)

            ' The second becomes the default: the account's website domain.
            Domains.Position = 1
            Click(Panel, "btnSetDefaultDomain")
            Assert.Equal({False, True}, Rows(Domains).Select(Function(R) CBool(R("DefaultDomain"))).ToArray)
            SyncLock Job.Store.Lock
                Assert.Equal("www.sunny-villas.example", CStr(Job.Store.UserByID(1)("DomainName")))
            End SyncLock

            ' Deleting the default (confirmed) leaves the other as the default.
            Job.Boxes.Captions.Clear()
            Job.Boxes.Texts.Clear()
            Domains.Position = 1
            Click(Panel, "btnDeleteDomainName")
            Assert.Equal({"Warning"}, Job.Boxes.Captions.ToArray)
            Assert.Equal(1, Domains.Count)
            Assert.True(CBool(Rows(Domains)(0)("DefaultDomain")))
            SyncLock Job.Store.Lock
                Assert.Equal("sunny-rentals.example", CStr(Job.Store.UserByID(1)("DomainName")))
                Assert.Equal(1, Job.Store.Table("DomainNames").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub SavesTheWebsitesPropertyOrder()
        Using Job As New ServiceJob(Of MessageBoxAnswerer)("web-sort-test", AddressOf SeedCompany)
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnWebsiteEditor")
            ClickNav(Main, "navsortproperties")
            Dim Panel As panelWebPropertySortOrderMC = GeneralValue("pnlWebPropertySortOrderMC")
            Assert.True(Panel.Visible)
            Dim Links As DevExpress.XtraNavBar.NavBarItemLinkCollection = Member(Of DevExpress.XtraNavBar.NavBarGroup)(Panel, "NavBarGroup1").ItemLinks
            Assert.Equal({"Casa Luna", "Villa Sol", "Villa Mar"}, Links.Cast(Of DevExpress.XtraNavBar.NavBarItemLink).Select(Function(L) L.Caption).ToArray)
            Assert.True(Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckSortByList").Checked)

            ' Villa Mar is dragged to the top of the list.
            Dim Dragged As DevExpress.XtraNavBar.NavBarItemLink = Links(2)
            Links.Remove(Dragged)
            Links.Insert(0, Dragged)
            Dim Nav As Control = Member(Of Control)(Panel, "navProperties")
            GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Nav, New Object() {New DragEventArgs(Nothing, 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)})
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Assert.Equal({12, 11, 10}, Job.Store.Table("Properties").Rows.Cast(Of DataRow).OrderBy(Function(R) CInt(R("WebSortOrder"))).Select(Function(R) CInt(R("ID"))).ToArray)
                Assert.Equal(0, CInt(Job.Store.UserByID(1)("WebSortType")))
            End SyncLock

            ' Read back in the saved order.
            Panel.GetPropertySortList()
            Assert.Equal({"Villa Mar", "Casa Luna", "Villa Sol"}, Links.Cast(Of DevExpress.XtraNavBar.NavBarItemLink).Select(Function(L) L.Caption).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub AddsADescriptionSetWithItemsReordersAndSavesThemAndCopiesItForAgents()
        Dim Titles As New Queue(Of String)({"Pool", "Garden"})
        Using Job As New ServiceJob(Of MessageBoxAnswerer)("web-description-sets-test", AddressOf SeedCompany),
              Prompts As New FormAnswerer(Function(F) F.Modal AndAlso F.GetType().Name <> "MessageBoxForm" AndAlso AllControls(F).OfType(Of TextBox).Any,
                                          Sub(F)
                                              AllControls(F).OfType(Of TextBox).First.Text = Titles.Dequeue
                                              CType(F.AcceptButton, Button).PerformClick()
                                          End Sub)
            SyncLock Job.Store.Lock
                Job.Store.Table("DescriptionSets").Rows.Add(NewRow(Job.Store, "DescriptionSets", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"SetName", "Default"}, {"DefaultSet", True}}))
                Job.Store.Table("Descriptions").Rows.Add(NewRow(Job.Store, "Descriptions", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"DescriptionSetID", 1}, {"Title", "Overview"}, {"Description", "<p>A villa by the sea</p>"}}))
                Job.Store.Save()
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnWebsiteEditor")
            ClickNav(Main, "navdescriptions")
            Dim Panel As PanelDescriptions = GeneralValue("pnlText")
            Dim Tree As TreeView = Member(Of TreeView)(Panel, "tvDescriptions")
            Dim SetChooser As DevExpress.XtraEditors.BaseEdit = Edit(Panel, "gleDescriptionSet")
            Assert.Equal(1, CInt(SetChooser.EditValue))

            ' A new set: it is chosen, holding its Overview.
            Click(Panel, "btnNewSet")
            Edit(Panel, "txtSetName").EditValue = "Summer"
            Edit(Panel, "txtBullet1").EditValue = "Heated pool"
            Click(Panel, "btnSubmitAddEditDescriptionSet")
            Dim NewSetID As Integer = CInt(SetChooser.EditValue)
            Assert.NotEqual(1, NewSetID)
            Assert.Equal({"Overview"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)

            ' Two items, the second moved above the first, then saved.
            Click(Panel, "btnAddDescription")
            Click(Panel, "btnAddDescription")
            Assert.Equal({"Overview", "Pool", "Garden"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
            Tree.SelectedNode = Tree.Nodes(2)
            Click(Panel, "btnMoveDescriptionUp")
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Sets As DataRow = Job.Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = NewSetID)
                Assert.Equal("Summer", CStr(Sets("SetName")))
                Assert.Equal("Heated pool", CStr(Sets("ConfigXMLBullet1")))
                Assert.Equal({"Overview", "Garden", "Pool"}, Job.Store.Table("Descriptions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("DescriptionSetID")) = NewSetID).
                                 OrderBy(Function(R) CInt(R("SortOrder"))).Select(Function(R) CStr(R("Title"))).ToArray)
            End SyncLock

            ' The set's title and bullet points are read back and its headline changed.
            Edit(Panel, "txtBullet1").EditValue = ""
            Click(Panel, "btnEditSet")
            Assert.Equal("Heated pool", Edit(Panel, "txtBullet1").Text)
            Edit(Panel, "txtHeadline").EditValue = "Sun all day"
            Click(Panel, "btnSubmitAddEditDescriptionSet")
            Assert.Equal(NewSetID, CInt(SetChooser.EditValue))
            SyncLock Job.Store.Lock
                Assert.Equal("Sun all day", CStr(Job.Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = NewSetID)("Headline")))
            End SyncLock

            ' The set is copied for agents, once.
            Click(Panel, "btnDuplicateForAgent")
            Dim AgentSetID As Integer = CInt(SetChooser.EditValue)
            Assert.NotEqual(NewSetID, AgentSetID)
            Assert.Equal({"Overview", "Garden", "Pool"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
            Job.Boxes.Texts.Clear()
            Click(Panel, "btnDuplicateForAgent")
            Assert.Contains("An agent description already exists", Job.Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ListsReordersCaptionsDeletesAndUploadsAPropertysPhotos()
        SignedOut()
        Dim DataFile As String = NewDataFile("web-images-test")
        Dim Store As New CylavioServer.DataStore(DataFile)
        SeedCompany(Store)
        Dim Names() As String = {"webtest-pool.jpg", "webtest-garden.jpg", "webtest-kitchen.jpg"}
        SyncLock Store.Lock
            For i As Integer = 0 To 2
                Store.Table("PropertyImages").Rows.Add(NewRow(Store, "PropertyImages", New Dictionary(Of String, Object) From {
                    {"ID", i + 1}, {"PropertyID", 10}, {"FileName", Names(i)}, {"Description", "Photo " & (i + 1)}, {"SortOrder", i}}))
            Next
            Store.Save()
        End SyncLock
        StartService(Store)
        ' The thumbnails as the program keeps them after downloading them; the photo site is this
        ' machine's service, which serves none, so the kept copies are shown.
        Dim Folder As String = CStr(GeneralValue("ApplicationDataFolder"))
        Directory.CreateDirectory(Folder)
        For Each Name As String In Names
            Using Thumbnail As New Drawing.Bitmap(20, 13)
                Thumbnail.Save(Folder & Name, Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Dim RootPath As String = CStr(GeneralValue("RootPath"))
        SetGeneral("RootPath", New Uri(New Uri(CStr(GeneralValue("VS").Url)), "/").ToString)
        Dim Boxes As New MessageBoxAnswerer
        Try
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Boxes.Captions, Boxes.Texts)
            Click(Main, "btnWebsiteEditor")
            ClickNav(Main, "navimagegallery")
            Dim Panel As PanelImages = GeneralValue("pnlStills")
            Assert.True(Panel.Visible)
            Dim Tree As TreeView = Member(Of TreeView)(Panel, "tvImages")
            Assert.Equal(Names, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Name).ToArray)
            Assert.Equal({"Photo 1", "Photo 2", "Photo 3"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)


            ' The pool photo moves down one place; the kitchen photo gets a new caption.
            Tree.SelectedNode = Tree.Nodes(0)
            Click(Panel, "btnMoveImageDown")
            Tree.Nodes(2).Text = "Kitchen, renovated"
            Main.SaveAllSettings()
            Assert.Empty(Boxes.Captions)
            SyncLock Store.Lock
                Dim Stored = Store.Table("PropertyImages").Rows.Cast(Of DataRow).OrderBy(Function(R) CInt(R("SortOrder"))).ToList
                Assert.Equal({Names(1), Names(0), Names(2)}, Stored.Select(Function(R) CStr(R("FileName"))).ToArray)
                Assert.Equal("Kitchen, renovated", CStr(Stored(2)("Description")))
            End SyncLock

            ' The garden photo is deleted.
            Tree.SelectedNode = Tree.Nodes(0)
            Click(Panel, "btnDelImage")
            Assert.Empty(Boxes.Captions)
            Assert.Equal({Names(0), Names(2)}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Name).ToArray)
            SyncLock Store.Lock
                Assert.Equal({Names(0), Names(2)}, Store.Table("PropertyImages").Rows.Cast(Of DataRow).Select(Function(R) CStr(R("FileName"))).OrderBy(Function(N) Array.IndexOf(Names, N)).ToArray)
            End SyncLock

            ' Listed again as saved.
            Panel.GetImages()
            Assert.Equal({"Photo 1", "Kitchen, renovated"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)

            ' A JPEG dropped on the panel goes up in its three sizes and joins the end of the list.
            Dim Photo As String = Path.Combine(Path.GetTempPath(), "webtest-terrace.jpg")
            Using Picture As New Drawing.Bitmap(400, 300)
                Picture.Save(Photo, Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            Dim Dropped As New DataObject(DataFormats.FileDrop, New String() {Photo})
            GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Member(Of Control)(Panel, "pnlDragDrop"),
                New Object() {New DragEventArgs(Dropped, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
            File.Delete(Photo)
            SyncLock Store.Lock
                Assert.Equal({Names(0), Names(2), "webtest-terrace.jpg"}, Store.Table("PropertyImages").Rows.Cast(Of DataRow).OrderBy(Function(R) CInt(R("SortOrder"))).Select(Function(R) CStr(R("FileName"))).ToArray)
                Dim Sizes = Store.Table("UploadedFiles").Rows.Cast(Of DataRow).Where(Function(R) CStr(R("FileName")) = "webtest-terrace.jpg" AndAlso CInt(R("PropertyID")) = 10).
                                OrderBy(Function(R) CInt(R("ImageType"))).Select(Function(R) Drawing.Image.FromStream(New MemoryStream(CType(R("Content"), Byte())))).ToList
                Assert.Equal({"400x300", "133x100", "200x150"}, Sizes.Select(Function(I) I.Width & "x" & I.Height).ToArray)
            End SyncLock
        Finally
            SignedOut()
            SetGeneral("RootPath", RootPath)
            Boxes.Dispose()
            For Each Name As String In Names
                File.Delete(Folder & Name)
            Next
            File.Delete(DataFile)
        End Try
    End Sub

    <Fact>
    Public Sub ALibraryCaptionTheServiceRefusesIsReportedAndSentWithTheNextSave()
        SignedOut()
        Dim DataFile As String = NewDataFile("web-library-test")
        Dim Store As New CylavioServer.DataStore(DataFile)
        SeedCompany(Store)
        SyncLock Store.Lock
            Store.Table("ImageLibrary").Rows.Add(1, 1, "webtest-logo.jpg", "Logo", 0)
            Store.Save()
        End SyncLock
        StartService(Store)
        ' The thumbnail as the program keeps it after downloading it (the service serves none).
        Dim Kept As String = CStr(GeneralValue("ApplicationDataFolder")) & "webtest-logo.jpg"
        Directory.CreateDirectory(Path.GetDirectoryName(Kept))
        Using Thumbnail As New Drawing.Bitmap(20, 13)
            Thumbnail.Save(Kept, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim RootPath As String = CStr(GeneralValue("RootPath"))
        SetGeneral("RootPath", New Uri(New Uri(CStr(GeneralValue("VS").Url)), "/").ToString)
        Dim Boxes As New MessageBoxAnswerer
        Try
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Boxes.Captions, Boxes.Texts)
            Click(Main, "btnWebsiteEditor")
            ClickNav(Main, "navimagelibrary")
            Dim Panel As PanelWebImageLibrary = GeneralValue("pnlWebImageLibrary")
            Dim Tree As TreeView = Member(Of TreeView)(Panel, "tvImages")
            Assert.Equal({"Logo"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
            Tree.Nodes(0).Text = "Company logo"
            GetType(TreeView).GetMethod("OnAfterLabelEdit", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Tree, New Object() {New NodeLabelEditEventArgs(Tree.Nodes(0), "Company logo")})

            ' The service answers the save of the captions with an error.
            Dim Port As Integer = FreePort()
            Dim Refusing As New CylavioServer.SoapHost(Port, Store)
            Refusing.AddService("/Cylavio.asmx", New CaptionsRefused)
            Refusing.Start()
            Dim Url As String = CStr(GeneralValue("VS").Url)
            GeneralValue("VS").Url = "http://127.0.0.1:" & Port & "/Cylavio.asmx"
            Panel.SaveImageDescriptions()
            GeneralValue("VS").Url = Url
            Assert.Contains("The image library is being moved", Boxes.Texts.Single)
            Main.SaveAllSettings()
            SyncLock Store.Lock
                Assert.Equal("Company logo", CStr(Store.Table("ImageLibrary").Rows(0)("Description")))
            End SyncLock
        Finally
            SignedOut()
            SetGeneral("RootPath", RootPath)
            Boxes.Dispose()
            File.Delete(Kept)
            File.Delete(DataFile)
        End Try
    End Sub

    <Fact>
    Public Sub SavesAndLoadsTheGeneralWebsiteSettingsAndCurrencyConversions()
        Using Job As New ServiceJob(Of MessageBoxAnswerer)("web-general-test", AddressOf SeedCompany)
            SyncLock Job.Store.Lock
                For Each C As Object() In {New Object() {1, "EUR", 0.9D}, New Object() {2, "GBP", 0.8D}}
                    Job.Store.Table("CurrencyConversions").Rows.Add(NewRow(Job.Store, "CurrencyConversions", New Dictionary(Of String, Object) From {
                        {"ID", C(0)}, {"UserID", 1}, {"FromCurrency", "USD"}, {"ToCurrency", C(1)}, {"Rate", C(2)}}))
                Next
                Job.Store.Save()
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnWebsiteEditor")
            ClickNav(Main, "navgeneralwebsettings")
            Dim Panel As PanelWebGeneralSettings = GeneralValue("pnlWebGeneralSettings")
            Assert.True(Panel.Visible)
            Assert.Empty(Job.Boxes.Captions)
            Assert.Equal("Overview", Edit(Panel, "HP_Overview_ButtonLabel").Text)
            Assert.Equal("1200", Edit(Panel, "txtPageWidth").Text)

            ' A menu label, the grid on the home page and the page width.
            Enter(Panel, "HP_Overview_ButtonLabel", "The Villa")
            Enter(Panel, "HP_ShowGrid", True)
            Enter(Panel, "txtPageWidth", "1100")
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Settings As DataRow = Job.Store.Table("WebGeneralSettings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("MCUserID")) = 1)
                Assert.Equal("The Villa", CStr(Settings("HP_Overview_ButtonLabel")))
                Assert.True(CBool(Settings("HP_ShowGrid")))
                Assert.Equal(1100, CInt(Job.Store.Table("WebAdvancedSettings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("MCUserID")) = 1)("HP_PageWidth")))
            End SyncLock

            ' The second conversion becomes the default (confirmed); the first gets a new rate.
            Dim Rates As BindingSource = Member(Of BindingSource)(Panel, "BSExchangeRate")
            Assert.Equal(2, Rates.Count)
            Rates.Position = 1
            Click(Panel, "btnMakeDefault")
            Assert.Equal("Set as default", Job.Boxes.Captions.Single)
            Assert.Equal({False, True}, Rows(Rates).Select(Function(R) CBool(R("UserDefault"))).ToArray)
            Rows(Rates)(0)("Rate") = 0.92D
            Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Dim Stored = Job.Store.Table("CurrencyConversions").Rows.Cast(Of DataRow).OrderBy(Function(R) CInt(R("ID"))).ToList
                Assert.Equal(0.92D, CDec(Stored(0)("Rate")))
                Assert.Equal({False, True}, Stored.Select(Function(R) CBool(R("UserDefault"))).ToArray)
            End SyncLock

            ' Loaded again as saved.
            Enter(Panel, "HP_Overview_ButtonLabel", "Changed, not saved")
            Panel.GetAdvancedSettings()
            Panel.GetGeneralSettings()
            Assert.Equal("The Villa", Edit(Panel, "HP_Overview_ButtonLabel").Text)
            Assert.Equal(True, Edit(Panel, "HP_ShowGrid").EditValue)
            Assert.Equal("1100", Edit(Panel, "txtPageWidth").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheCompanysPagesEmbedCodesAndMapAreAddressedOnItsSite()
        Using Job As New ServiceJob(Of MessageBoxAnswerer)("web-site-address-test", AddressOf SeedCompany)
            SyncLock Job.Store.Lock
                ' The domain as the domain screen stores it, and a custom page.
                Job.Store.UserByID(1)("DomainName") = "sunny-rentals.example"
                Job.Store.Table("WebMCPages").Rows.Add(NewRow(Job.Store, "WebMCPages", New Dictionary(Of String, Object) From {{"ID", 1}, {"UserID", 1}, {"PageName", "rates"}}))
                Job.Store.Save()
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Dim User As CylavioS.SecureUsers = GeneralValue("eUser")
            ' The previews open WebsitePreviewURL and its pages; the logo the site that GetDomainName gives for eUser.MCUserID.
            Assert.Equal("http://sunny-rentals.example", CStr(GeneralValue("WebsitePreviewURL")))
            Assert.Equal("http://sunny-rentals.example", CStr(GeneralValue("VS").GetDomainName(User.MCUserID)))
            Click(Main, "btnWebsiteEditor")
            ClickNav(Main, "navembedhtml")
            Assert.Contains("src=""http://sunny-rentals.example/EmbedDetails.aspx?PropertyID=10""", Member(Of Control)(GeneralValue("PnlEmbedHTML"), "txtPropertyDetails").Text)
            ClickNav(Main, "naveditwebpages")
            Assert.Equal("http://sunny-rentals.example/content/rates.aspx", Member(Of Control)(GeneralValue("pnlEditWebpages"), "link1").Text)
            ' The Property Map shows the map page of the company's site.
            ClickNav(Main, "navpropertymap")
            Assert.True(CType(GeneralValue("pnlPropertyMap"), Control).Visible)
            Assert.Equal("http://sunny-rentals.example/map.aspx", User.MapURL)
            Assert.Empty(Job.Boxes.Captions)
        End Using
    End Sub

    ''' <summary>
    ''' The service while its image library is out of order: it answers a save of the library's
    ''' captions with the reason.
    ''' </summary>
    Private Class CaptionsRefused
        Public Function SaveWebImageDescriptions(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsImages As DataSet) As String
            Return "The image library is being moved, please try again later."
        End Function
    End Class

    ''' <summary>
    ''' A management company (its licence long expired, as the stand-in reports for everyone), its
    ''' owner and three of the owner's properties.
    ''' </summary>
    Private Shared Sub SeedCompany(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            SeedCompanyAndOwner(Store)
            For Each P As Object() In {New Object() {10, "Villa Sol"}, New Object() {11, "Casa Luna"}, New Object() {12, "Villa Mar"}}
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", P(0)}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", P(1)}, {"MCPropertyName", P(1)},
                    {"Bedrooms", 3}, {"Bathrooms", 2D}, {"Sleeps", 6}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Next
            Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 12)("WebSortOrder") = 1
            Store.Save()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Enters a value in an editor of the panel and leaves it, which hands the value to its binding.
    ''' </summary>
    Private Shared Sub Enter(ByVal Panel As Object, ByVal Name As String, ByVal Value As Object)
        Dim Editor As DevExpress.XtraEditors.BaseEdit = Edit(Panel, Name)
        ' The user first opens the tab pages the editor sits on.
        Dim Parent As Control = Editor.Parent
        While Parent IsNot Nothing
            If TypeOf Parent Is DevExpress.XtraTab.XtraTabPage Then CType(Parent.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(Parent, DevExpress.XtraTab.XtraTabPage)
            Parent = Parent.Parent
        End While
        Application.DoEvents()
        Editor.EditValue = Value
        For Each Handler As String In {"OnValidating", "OnValidated"}
            Dim E As EventArgs = If(Handler = "OnValidating", New System.ComponentModel.CancelEventArgs, EventArgs.Empty)
            GetType(Control).GetMethod(Handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Editor, New Object() {E})
        Next
    End Sub

    ''' <summary>
    ''' A field of a panel that is no designer control.
    ''' </summary>
    Private Shared Function PanelField(Of T)(ByVal Panel As Object, ByVal Name As String) As T
        Return CType(Panel.GetType().GetField(Name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Panel), T)
    End Function

    Private Shared Function Rows(ByVal Source As BindingSource) As List(Of DataRow)
        Return Source.Cast(Of DataRowView).Select(Function(V) V.Row).ToList
    End Function

End Class
