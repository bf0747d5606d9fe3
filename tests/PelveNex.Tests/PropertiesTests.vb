Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The property jobs: a property's features and the company's own details of it are shown and
''' saved; a property is added through the wizard once past the licence's property limit; a
''' description is edited and saved; an owner's rate bands are read, changed and saved.
''' </summary>
Public Class PropertiesTests

    <Fact>
    Public Sub ShowsAndSavesAPropertysFeaturesAndTheCompanysDetails()
        Using Job As New ServiceJob(Of MessageBoxCloser)("property-details-test", AddressOf SeedCompany)
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnPropertyDetails")
            ClickNav(Main, "navbedsbathssize")
            Dim Features As PanelPropertyDetails = GeneralValue("grpPropertyDetails")
            Assert.True(Features.Visible)
            Assert.Equal(3, CInt(Edit(Features, "cmbBeds").EditValue))
            ' The pool sits in a group of the panel's own menu, opened first.
            Dim PoolGroup As Control = Edit(Features, "ckPool").Parent
            CType(PoolGroup.Parent, DevExpress.XtraNavBar.NavBarControl).Groups.Cast(Of DevExpress.XtraNavBar.NavBarGroup).
                First(Function(G) G.ControlContainer Is PoolGroup).Expanded = True
            Application.DoEvents()
            Enter(Features, "cmbBeds", 4)
            Enter(Features, "ckPool", True)

            ' Leaving the page saves it; the company's own details of the property are shown.
            ' (The module's other panels load their own jobs' data; their messages are not this job's.)
            Click(Main, "btnManagementCompany")
            Job.Boxes.Captions.Clear()
            ClickNav(Main, "navmcpropertydetails")
            SyncLock Job.Store.Lock
                Dim P As DataRow = StoredProperty(Job.Store, 10)
                Assert.Equal(4, CInt(P("Bedrooms")))
                Assert.True(CBool(P("Pool")))
            End SyncLock
            Dim Details As panelMCSpecificPropertyDetails = GeneralValue("pnlMCPropertyDetails")
            Assert.True(Details.Visible)
            Assert.Equal(2, CInt(Edit(Details, "glePropertyClass").EditValue))
            Assert.Equal("Villa Sol", Member(Of Control)(Details, "lblCurrentProperty").Text)
            Assert.Equal("1234", Edit(Details, "txtLBC").Text)
            Assert.Empty(Job.Boxes.Captions)
            Enter(Details, "txtWiFiCode", "sunny-wifi")

            ' On the General tab: the class and the cleaning fee.
            Member(Of DevExpress.XtraTab.XtraTabControl)(Details, "TabMCPropertyDetails").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Details, "tabGeneral")
            Application.DoEvents()
            Enter(Details, "glePropertyClass", 3)
            Enter(Details, "txtMC_CleaningFee", 85D)
            Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Dim P As DataRow = StoredProperty(Job.Store, 10)
                Assert.Equal(3, CInt(P("PropertyClass")))
                Assert.Equal(85D, CDec(P("mc_cleaningfee")))
                Assert.Equal("sunny-wifi", CStr(P("WiFiCode")))
                Assert.Equal(4, CInt(P("Bedrooms")))
            End SyncLock
            Assert.Empty(Job.Boxes.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub AddsAPropertyThroughTheWizardOncePastTheLicencesPropertyLimit()
        Using Job As New ServiceJob(Of MessageBoxCloser)("add-property-test", AddressOf SeedCompany),
              Driver As New Timer With {.Interval = 100}
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)

            ' The licence grants no property: the program refuses.
            Main.AddNewProperty()
            Assert.Contains("Can not add property", Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Assert.Equal(1, Job.Store.Table("Properties").Rows.Count)
            End SyncLock

            ' Past the limit, in this process only: the wizard adds the property for the owner.
            Dim User As CylavioS.SecureUsers = GeneralValue("eUser")
            User.VersionDetails.MaxProperties = 5
            Job.Boxes.Captions.Clear()
            AddHandler Driver.Tick, Sub(sender, e)
                                        Dim Wizard As frmAddPropertyWizard = Application.OpenForms.OfType(Of frmAddPropertyWizard).FirstOrDefault
                                        If Wizard Is Nothing Then Exit Sub
                                        Driver.Stop()
                                        WizardNext(Wizard)
                                        Assert.Same(Member(Of Object)(Wizard, "wizSelectOwner"), Member(Of DevExpress.XtraWizard.WizardControl)(Wizard, "WizardControl1").SelectedPage)
                                        Edit(Wizard, "gleOwner").EditValue = 2
                                        WizardNext(Wizard)
                                        Assert.Same(Member(Of Object)(Wizard, "wizCreateProperty"), Member(Of DevExpress.XtraWizard.WizardControl)(Wizard, "WizardControl1").SelectedPage)
                                        Edit(Wizard, "txtPropertyName").EditValue = "Casa Nueva"
                                        Edit(Wizard, "cmbBedrooms").EditValue = 4
                                        WizardNext(Wizard)
                                        WizardNext(Wizard)
                                    End Sub
            Driver.Start()
            Main.AddNewProperty()
            Assert.Empty(Job.Boxes.Captions)

            Dim NewID As Integer
            SyncLock Job.Store.Lock
                Dim P As DataRow = Job.Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("PropertyName")) = "Casa Nueva")
                NewID = CInt(P("ID"))
                Assert.Equal(2, CInt(P("UserID")))
                Assert.Equal(1, CInt(P("MCUserID")))
                Assert.Equal(4, CInt(P("Bedrooms")))
                Assert.Equal(6, CInt(P("Sleeps")))
            End SyncLock
            Assert.Equal(2, Member(Of BindingSource)(Main, "BSPropertyList").Count)
            Assert.Equal(NewID, CInt(GeneralValue("PropertyID")))
        End Using
    End Sub

    <Fact>
    Public Sub AddsAPropertyForANewOwnerThroughTheWizard()
        Using Job As New ServiceJob(Of MessageBoxCloser)("add-owner-property-test", AddressOf SeedCompany),
              Driver As New Timer With {.Interval = 100}
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            CType(GeneralValue("eUser"), CylavioS.SecureUsers).VersionDetails.MaxProperties = 5
            AddHandler Driver.Tick, Sub(sender, e)
                                        Dim Wizard As frmAddPropertyWizard = Application.OpenForms.OfType(Of frmAddPropertyWizard).FirstOrDefault
                                        If Wizard Is Nothing Then Exit Sub
                                        Driver.Stop()
                                        WizardNext(Wizard)
                                        Member(Of DevExpress.XtraEditors.CheckEdit)(Wizard, "ckNewOwner").Checked = True
                                        WizardNext(Wizard)
                                        For Each Box As String() In {New String() {"txtNewUserName", "newowner"}, New String() {"txtNewPassword", "pw-new"},
                                                                     New String() {"txtEmailAddress", "nina@example.com"}, New String() {"txtFirstName", "Nina"}, New String() {"txtLastName", "New"}}
                                            Edit(Wizard, Box(0)).EditValue = Box(1)
                                        Next
                                        WizardNext(Wizard)
                                        Edit(Wizard, "txtPropertyName").EditValue = "Casa Nina"
                                        WizardNext(Wizard)
                                        WizardNext(Wizard)
                                    End Sub
            Driver.Start()
            Main.AddNewProperty()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Owner As DataRow = Job.Store.Table("Users").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("UserName")) = "newowner")
                Assert.Equal(1, CInt(Owner("MCUserID")))
                Assert.Equal(Owner("ID"), Job.Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("PropertyName")) = "Casa Nina")("UserID"))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub EditsAndSavesADescription()
        Using Job As New ServiceJob(Of MessageBoxCloser)("description-test", AddressOf SeedCompany)
            SyncLock Job.Store.Lock
                Job.Store.Table("DescriptionSets").Rows.Add(1, 10, "Default", True)
                Job.Store.Table("Descriptions").Rows.Add(NewRow(Job.Store, "Descriptions", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"DescriptionSetID", 1}, {"Title", "Overview"}, {"Description", "<p>A villa by the sea</p>"}, {"SortOrder", 0}}))
                Job.Store.Table("Descriptions").Rows.Add(NewRow(Job.Store, "Descriptions", New Dictionary(Of String, Object) From {
                    {"ID", 2}, {"PropertyID", 10}, {"DescriptionSetID", 1}, {"Title", "Pool"}, {"Description", "<p>Heated pool</p>"}, {"SortOrder", 1}}))
                Job.Store.Save()
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnPropertyDetails")
            ClickNav(Main, "navdescriptions")
            Dim Panel As PanelDescriptions = GeneralValue("pnlText")
            Dim Tree As TreeView = Member(Of TreeView)(Panel, "tvDescriptions")
            Assert.Equal({"Overview", "Pool"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
            Assert.Equal("<p>A villa by the sea</p>", Html(Panel).BodyHtml)

            Html(Panel).BodyHtml = "<p>A villa by the sea, with a view</p>"
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Overview As DataRow = Job.Store.Table("Descriptions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 1)
                Assert.Equal("<p>A villa by the sea, with a view</p>", CStr(Overview("Description")))
            End SyncLock

            ' Choosing the next description shows its own text.
            Tree.SelectedNode = Tree.Nodes(1)
            Assert.Equal("<p>Heated pool</p>", Html(Panel).BodyHtml)
        End Using
    End Sub

    <Fact>
    Public Sub ReadsChangesAndSavesAnOwnersRateBands()
        Using Job As New ServiceJob(Of MessageBoxCloser)("owner-rates-test", AddressOf SeedSelfOwner)
            Dim Start As Date = Date.Today.AddDays(30)
            SyncLock Job.Store.Lock
                Job.Store.Table("Properties").Rows.Add(NewRow(Job.Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 20}, {"UserID", 5}, {"PropertyName", "Casa Sia"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Job.Store.Table("OwnerRates").Rows.Add(NewRow(Job.Store, "OwnerRates", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 20}, {"DateFrom", Start}, {"DateTo", Start.AddDays(7)}, {"USRate", 700D}}))
                Job.Store.Save()
            End SyncLock
            Dim Main As frmCylavio = SelfOwnerSignedOn()
            Assert.False(CBool(GeneralValue("DemoMode")))
            Click(Main, "btnQuotesManager")
            Job.Boxes.Captions.Clear()
            ClickNav(Main, "naveditrates")
            Dim Rates As RatesPanel = GeneralValue("grpRates")
            Dim BSRates As BindingSource = Member(Of BindingSource)(Rates, "BSRates")
            Assert.Equal(1, BSRates.Count)
            Assert.Equal(700D, CDec(BSRates.Current("USRate")))

            ' Change the band and add the next week at 800.
            Dim Table As DataTable = CType(BSRates.DataSource, DataTable)
            Table.Rows(0)("USRate") = 750D
            Click(Rates, "btnAddRateBand")
            Dim Added As DataRow = Table.Rows(1)
            Assert.Equal(Start.AddDays(8), CDate(Added("DateFrom")).Date)
            Added("USRate") = 800D
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Bands = Job.Store.Table("OwnerRates").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = 20).OrderBy(Function(R) CDate(R("DateFrom"))).ToList
                Assert.Equal(2, Bands.Count)
                Assert.Equal(750D, CDec(Bands(0)("USRate")))
                Assert.Equal(Start.AddDays(8), CDate(Bands(1)("DateFrom")))
                Assert.Equal(Start.AddDays(15), CDate(Bands(1)("DateTo")))
                Assert.Equal(800D, CDec(Bands(1)("USRate")))
            End SyncLock

            ' Read back: both bands, as stored.
            Rates.LoadRates()
            Assert.Equal(2, BSRates.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheChooserShowsAndTakesThePropertysFirstAddressLine()
        Using Job As New ServiceJob(Of MessageBoxCloser)("property-address-test", AddressOf SeedCompany)
            SyncLock Job.Store.Lock
                StoredProperty(Job.Store, 10)("PropertyAddress1") = "1 Sea Road"
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Dim Chosen = Function() CType(Member(Of BindingSource)(Main, "BSPropertyList").Current, DataRowView)
            Assert.Equal("1 Sea Road", CStr(Chosen()("Address1")))
            Click(Main, "btnPropertyDetails")
            ClickNav(Main, "navPropertyAddress")
            Dim Address1 As Control = Member(Of Control)(GeneralValue("grpPropertyLocation"), "txtPropertyAddress1")
            Address1.Text = "2 Sea Road"
            GetType(Control).GetMethod("OnValidated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Address1, New Object() {EventArgs.Empty})
            Assert.Equal("2 Sea Road", CStr(Chosen()("Address1")))
            Assert.Empty(Job.Boxes.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub PrintsThePropertysDetailSheetWithItsSecureItems()
        Using Job As New ServiceJob(Of MessageBoxCloser)("property-sheet-test", AddressOf SeedCompany)
            SyncLock Job.Store.Lock
                For Each D As Object() In {New Object() {1, "Pool pump", "PP-1"}, New Object() {2, "Electricity", "EL-9"}}
                    Job.Store.Table("SecurePropertyDetails").Rows.Add(NewRow(Job.Store, "SecurePropertyDetails", New Dictionary(Of String, Object) From {
                        {"ID", D(0)}, {"PropertyID", 10}, {"CategoryID", 0}, {"Item", D(1)}, {"AccountReference", D(2)}, {"ContactID", 0}}))
                Next
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnManagementCompany")
            ClickNav(Main, "navmcpropertydetails")
            Job.Boxes.Captions.Clear()
            Assert.Equal("Print Preview - PropertyDetailReport", PrintPreviews(Sub() Click(GeneralValue("pnlMCPropertyDetails"), "btnPrint")).LastOrDefault)
            Assert.Empty(Job.Boxes.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub DeselectsTheDefaultAccountWhileANewItemIsUnsaved()
        Using Job As New ServiceJob(Of MessageBoxCloser)("default-account-test", AddressOf SeedCompany)
            SyncLock Job.Store.Lock
                For Each D As Object() In {New Object() {1, "Electricity", 0}, New Object() {2, "Pool pump", -1}}
                    Job.Store.Table("SecurePropertyDetails").Rows.Add(NewRow(Job.Store, "SecurePropertyDetails", New Dictionary(Of String, Object) From {
                        {"ID", D(0)}, {"PropertyID", 10}, {"CategoryID", 0}, {"Item", D(1)}, {"ContactID", 0}, {"DefaultAccount", D(2)}}))
                Next
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnManagementCompany")
            ClickNav(Main, "navmcpropertydetails")
            Job.Boxes.Captions.Clear()
            Dim Details As panelMCSpecificPropertyDetails = GeneralValue("pnlMCPropertyDetails")
            Dim Items As BindingSource = Member(Of BindingSource)(Details, "BSSecurePropertyDetails")
            Dim Aircon As DataRowView = Items.AddNew()
            Aircon("Item") = "Aircon"
            Aircon.EndEdit()
            Items.Position = Items.Find("ID", 2)
            Click(Details, "btnDeselectAsDefault")
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Rows = Job.Store.Table("SecurePropertyDetails").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = 10).ToList
                Assert.Equal(3, Rows.Count)
                Assert.Equal(0, CInt(Rows.Single(Function(R) CInt(R("ID")) = 2)("DefaultAccount")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub MakesANewItemTheDefaultAccountOfItsSupplier()
        Using Job As New ServiceJob(Of MessageBoxCloser)("new-default-account-test", AddressOf SeedCompany)
            SyncLock Job.Store.Lock
                Job.Store.Table("Contacts").Rows.Add(NewRow(Job.Store, "Contacts", New Dictionary(Of String, Object) From {{"ID", 7}, {"MCUserID", 1}, {"FileAs", "Power Co"}}))
                Job.Store.Table("SecurePropertyDetails").Rows.Add(NewRow(Job.Store, "SecurePropertyDetails", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"CategoryID", 0}, {"Item", "Electricity"}, {"ContactID", 7}, {"DefaultAccount", -1}}))
            End SyncLock
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            Click(Main, "btnManagementCompany")
            ClickNav(Main, "navmcpropertydetails")
            Job.Boxes.Captions.Clear()
            Dim Details As panelMCSpecificPropertyDetails = GeneralValue("pnlMCPropertyDetails")
            ' A second account with the same supplier is added, chosen and made the default.
            Dim Items As BindingSource = Member(Of BindingSource)(Details, "BSSecurePropertyDetails")
            Dim Annex As DataRowView = Items.AddNew()
            Annex("Item") = "Annex electricity"
            Annex("ContactID") = 7
            Annex.EndEdit()
            Items.Position = Items.IndexOf(Annex)
            Click(Details, "btnSetDefaultAccountNumber")
            Assert.Empty(Job.Boxes.Captions)
            SyncLock Job.Store.Lock
                Dim Rows = Job.Store.Table("SecurePropertyDetails").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = 10).ToList
                Assert.Equal({"Annex electricity"}, Rows.Where(Function(R) CInt(R("DefaultAccount")) = -1).Select(Function(R) CStr(R("Item"))).ToArray)
            End SyncLock
        End Using
    End Sub

    ''' <summary>
    ''' A management company (its licence long expired, as the stand-in reports for everyone), its
    ''' owner and the owner's property, with its features, class and lock-box code.
    ''' </summary>
    Private Shared Sub SeedCompany(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            SeedCompanyAndOwner(Store)
            Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"MCPropertyName", "Villa Sol"},
                {"Bedrooms", 3}, {"Bathrooms", 2D}, {"Sleeps", 6}, {"PropertyClass", 2}, {"LBC", "1234"},
                {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Store.Save()
        End SyncLock
    End Sub

    Private Shared Function StoredProperty(ByVal Store As CylavioServer.DataStore, ByVal ID As Integer) As DataRow
        Return Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = ID)
    End Function

    ''' <summary>
    ''' Enters a value in an editor of the panel and leaves it, which hands the value to its binding.
    ''' </summary>
    Private Shared Sub Enter(ByVal Panel As Object, ByVal Name As String, ByVal Value As Object)
        Dim Editor As DevExpress.XtraEditors.BaseEdit = Edit(Panel, Name)
        Editor.EditValue = Value
        For Each Handler As String In {"OnValidating", "OnValidated"}
            Dim E As EventArgs = If(Handler = "OnValidating", New System.ComponentModel.CancelEventArgs, EventArgs.Empty)
            GetType(Control).GetMethod(Handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Editor, New Object() {E})
        Next
    End Sub

    Private Shared Function Html(ByVal Panel As PanelDescriptions) As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
        Return Member(Of SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor)(Member(Of Object)(Panel, "NewHTMLEditor"), "HtmlEditor")
    End Function

    ''' <summary>
    ''' Clicks the wizard's Next (or Finish) button.
    ''' </summary>
    Private Shared Sub WizardNext(ByVal Wizard As frmAddPropertyWizard)
        Dim NextButton As Button = Member(Of DevExpress.XtraWizard.WizardControl)(Wizard, "WizardControl1").Controls.Cast(Of Control).SelectMany(Function(C) C.Controls.Cast(Of Control)).
            OfType(Of Button).First(Function(B) B.Text = "Next >" OrElse B.Text = "Finish")
        NextButton.PerformClick()
        Application.DoEvents()
    End Sub

End Class
