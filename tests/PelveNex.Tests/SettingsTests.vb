Imports System.IO
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The settings jobs of a management company: its own password, its general settings, its
''' SecureTrack staff users and the offline copy of its data.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub ChangesThePasswordAndSignsOnWithTheNewOne()
        Using Job As New ServiceJob(Of MessageBoxCloser)("password-test", Sub(Store) Seed(Store, False)),
              Answer As New Timer With {.Interval = 200}
            AddHandler Answer.Tick, Sub()
                                        Dim Dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) TypeOf F Is ChangePassword)
                                        If Dialog Is Nothing Then Exit Sub
                                        Answer.Stop()
                                        Member(Of Control)(Dialog, "txtPW1").Text = "pw-new"
                                        Member(Of Control)(Dialog, "txtPW2").Text = "pw-new"
                                        Assert.True(Member(Of Control)(Dialog, "btnChange").Enabled)
                                        Click(Dialog, "btnChange")
                                    End Sub
            Dim Account As PanelAccount = SignOnPastLicence("pw-test", "")
            Assert.True(Member(Of Control)(Account, "btnResetPassword").Enabled)
            Answer.Start()
            Click(Account, "btnResetPassword")
            Assert.Equal("pw-new", CStr(GeneralValue("Password")))
            SyncLock Job.Store.Lock
                Assert.Equal("pw-new", CStr(Job.Store.UserByID(1)("Password")))
            End SyncLock

            Account.LogOff()
            Assert.Equal("0", Account.LogOn("sunnymc", "pw-test", "", False))
            Assert.Contains("Username or password incorrect", Job.Boxes.Texts)
            Assert.Equal("1", Account.LogOn("sunnymc", "pw-new", "", False))
            Assert.Equal(1, CInt(GeneralValue("UserID")))
        End Using
    End Sub

    <Fact>
    Public Sub SavesTheGeneralSettingsAndLoadsThemAgain()
        Using Job As New ServiceJob(Of MessageBoxCloser)("mcsettings-test", Sub(Store) Seed(Store, False))
            SignOnPastLicence("pw-test", "")
            Job.Boxes.Texts.Clear()
            Dim Panel As New PanelGeneralSettings
            Using Window As Form = Host(Panel)
                Panel.GetMCSettings()
                Assert.Equal("16:00", Member(Of Control)(Panel, "cmbDefaultCheckinTime").Text)
                ' The quick property setup tab lists the company's property.
                ShowPageOf(Member(Of Control)(Panel, "GridProperties"))
                Assert.Equal(1, Member(Of BindingSource)(Panel, "BSProperties").Count)
                ' The user comes back to General Settings in the same logon: they load again.
                Panel.GetMCSettings()

                ' The user goes to the tabs of these settings and types or ticks them.
                For Each Name As String In {"txtOwnerStatementHeader", "txtMCCommissionPercent", "ckAllowOwnersToSeeOwnerBookingAmount"}
                    ShowPageOf(Member(Of Control)(Panel, Name))
                Next
                Member(Of Control)(Panel, "txtOwnerStatementHeader").Text = "Sunny Rentals statement"
                Member(Of Control)(Panel, "txtMCCommissionPercent").Text = "12.5"
                Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckAllowOwnersToSeeOwnerBookingAmount").Checked = True
                For Each Name As String In {"txtOwnerStatementHeader", "txtMCCommissionPercent", "ckAllowOwnersToSeeOwnerBookingAmount"}
                    ShowPageOf(Member(Of Control)(Panel, Name))
                    ' What leaving the box does.
                    Member(Of Control)(Panel, Name).DataBindings(0).WriteValue()
                Next
                Panel.SaveMCSettings()
                Assert.Empty(Job.Boxes.Texts)
                SyncLock Job.Store.Lock
                    Dim Settings As DataRow = Job.Store.Table("MCSettings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("MCUserID")) = 1)
                    Assert.Equal("Sunny Rentals statement", CStr(Settings("OwnerStatementHeader")))
                    Assert.Equal(12.5D, CDec(Settings("DefaultMCCommission")))
                    Assert.True(CBool(Settings("AllowOwnersToSeeOwnerBookingAmount")))
                End SyncLock

                Dim Again As New PanelGeneralSettings
                Window.Controls.Add(Again)
                Again.GetMCSettings()
                Assert.Equal("Sunny Rentals statement", Member(Of Control)(Again, "txtOwnerStatementHeader").Text)
                Assert.True(Member(Of DevExpress.XtraEditors.CheckEdit)(Again, "ckAllowOwnersToSeeOwnerBookingAmount").Checked)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AddsAStaffUserWithPermissionsWhoThenSignsOn()
        Using Job As New ServiceJob(Of MessageBoxCloser)("access-test", Sub(Store) Seed(Store, True))
            Dim Account As PanelAccount = SignOnPastLicence("pw-test", "admin-pw")
            Assert.True(Member(Of DevExpress.XtraNavBar.NavBarItem)(MainForm(), "navAccessControl").Enabled, "navAccessControl")
            Dim Panel As New panelAccessControl
            Using Window As Form = Host(Panel)
                Panel.GetUsers()
                Dim BSAccessControl As BindingSource = Member(Of BindingSource)(Panel, "BSAccessControl")
                Assert.Equal(1, BSAccessControl.Count)
                ' A name that is only spaces is refused.
                Member(Of Control)(Panel, "txtNewUsername").Text = "  "
                Member(Of Control)(Panel, "txtNewUserPassword").Text = "x"
                Click(Panel, "btnAdd")
                Assert.Contains("Username or Password cannot be blank", Job.Boxes.Texts)

                Member(Of Control)(Panel, "txtNewUsername").Text = "Cleaning desk"
                Member(Of Control)(Panel, "txtNewUserPassword").Text = "desk-pw"
                Click(Panel, "btnAdd")
                Assert.Equal(2, BSAccessControl.Count)
                BSAccessControl.Position = BSAccessControl.Find("Description", "Cleaning desk")
                Assert.False(CBool(BSAccessControl.Current("Administrator")))
                ' The user opens the Management Company group and ticks its boxes.
                Member(Of DevExpress.XtraNavBar.NavBarGroup)(Panel, "NavBarGroup3").Expanded = True
                Application.DoEvents()
                For Each Name As String In {"MC_TMA", "MC_Dashboard", "MC_CleaningSchedule"}
                    Dim Tick As DevExpress.XtraEditors.CheckEdit = Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, Name)
                    Tick.Checked = True
                    ' What leaving the box does.
                    Tick.DataBindings(0).WriteValue()
                Next
                Panel.SaveACL()

                SyncLock Job.Store.Lock
                    Dim Staff As DataRow = Job.Store.Table("AccessControl").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("Description")) = "Cleaning desk")
                    Assert.Equal(1, CInt(Staff("UserID")))
                    Assert.Equal("desk-pw", CStr(Staff("UserPassword")))
                    Assert.True(CBool(Staff("MC_Dashboard")), "MC_Dashboard")
                    Assert.True(CBool(Staff("MC_CleaningSchedule")))
                    Assert.False(CBool(Staff("MC_CopyDataLocally")))
                End SyncLock

                ' The new user signs on with the account's password and the staff password.
                Account.LogOff()
                Assert.Equal("1", Account.LogOn("sunnymc", "pw-test", "desk-pw", False))
                Dim User As CylavioS.SecureUsers = GeneralValue("eUser")
                Assert.Equal("Cleaning desk", User.AccessControl.Description)
                Assert.False(User.AccessControl.Administrator)
                Assert.True(User.AccessControl.MC_Dashboard)
                Assert.False(User.AccessControl.MC_CopyDataLocally)
                Assert.False(Member(Of DevExpress.XtraNavBar.NavBarItem)(MainForm(), "navAccessControl").Enabled)
                Assert.False(Member(Of DevExpress.XtraNavBar.NavBarItem)(MainForm(), "navBackup").Enabled)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CopiesTheDataLocallyIntoBackupXml()
        Using Job As New ServiceJob(Of MessageBoxCloser)("backup-test", Sub(Store) Seed(Store, False))
            Dim Folder As String = Path.Combine(Path.GetTempPath(), "backup-test-" & Guid.NewGuid().ToString("N")) & "/"
            Directory.CreateDirectory(Folder)
            Dim OldFolder As String = CStr(GeneralValue("ApplicationDataFolder"))
            Try
                SignOnPastLicence("pw-test", "")
                SetGeneral("ApplicationDataFolder", Folder)
                ' The menu's "Copy Data Locally".
                ClickNav(MainForm(), "navBackup")
                Assert.Contains("Backup complete", Job.Boxes.Captions)

                ' As the data viewer reads it.
                Dim Backup As New DataSet
                Backup.ReadXml(Folder & "Backup.xml")
                Assert.Equal({"Users", "Properties", "Bookings", "Cleans", "WorksOrders", "Contacts", "Schedule"},
                             Backup.Tables.Cast(Of DataTable).Select(Function(T) T.TableName).ToArray)
                Assert.Equal(2, Backup.Tables("Users").Rows.Count)
                Assert.Equal("Villa Sol", CStr(Backup.Tables("Properties").Rows(0)("PropertyName")))
                Assert.Equal("Ann Guest", CStr(Backup.Tables("Bookings").Rows(0)("Name")))
                Assert.Equal("Villa Sol", CStr(Backup.Tables("Bookings").Rows(0)("MCPropertyName")))
            Finally
                SetGeneral("ApplicationDataFolder", OldFolder)
                Directory.Delete(Folder, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CancelOfTheAccountEditDropsTheEdits()
        Using Job As New ServiceJob(Of MessageBoxCloser)("account-cancel-test", Sub(Store) Seed(Store, False))
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            ClickNav(Main, "navEditAccount")
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Dim FirstName As Control = Member(Of Control)(Account, "txtFirstName")
            FirstName.Text = "Samuel"
            ' What leaving the box does.
            FirstName.DataBindings(0).WriteValue()
            Click(Account, "btnCancelUpdateUser")
            Main.SaveAllSettings()
            SyncLock Job.Store.Lock
                Assert.Equal("Sam", CStr(Job.Store.UserByID(1)("FirstName")))
            End SyncLock
            Assert.Equal("Sam", FirstName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheSignedInStaffUserCannotDeleteItself()
        Using Job As New ServiceJob(Of MessageBoxCloser)("staff-self-test", Sub(Store) Seed(Store, False))
            SeedOfficeManager(Job.Store)
            SignOnPastLicence("pw-test", "staff-pw")
            ClickNav(MainForm(), "navAccessControl")
            Dim Panel As panelAccessControl = GeneralValue("pnlAccessControl")
            Assert.Equal("Mia Manager", CStr(Member(Of BindingSource)(Panel, "BSAccessControl").Current("Description")))
            Assert.False(Member(Of Control)(Panel, "btnDeleteUser").Enabled)
            Click(Panel, "btnDeleteUser")
            Assert.Contains("You cannot delete the user you are logged in as", Job.Boxes.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal(1, Job.Store.Table("AccessControl").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub RemovesAnIPAddressAddedInTheSameVisit()
        Using Job As New ServiceJob(Of MessageBoxCloser)("ip-remove-test", Sub(Store) Seed(Store, False))
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            ClickNav(Main, "navIP")
            Dim Panel As panelIPRestrictions = GeneralValue("pnlIPRestrictions")
            ' The panel offers this machine's address; it and another are added and saved.
            Dim Own As String = Edit(Panel, "txtIP").Text
            Click(Panel, "btnAdd")
            Edit(Panel, "txtIP").EditValue = "192.0.2.7"
            Click(Panel, "btnAdd")
            Main.SaveAllSettings()
            ' The other one is removed again and saved, twice.
            Dim BSIP As BindingSource = Member(Of BindingSource)(Panel, "bsIP")
            BSIP.Position = BSIP.Find("IPAddress", "192.0.2.7")
            Click(Panel, "btnRemove")
            Main.SaveAllSettings()
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal({Own}, Job.Store.Table("IPRestrictions").Rows.Cast(Of DataRow).Select(Function(R) CStr(R("IPAddress"))).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub AddsAnIPAddressAfterRemovingASavedOne()
        Using Job As New ServiceJob(Of MessageBoxCloser)("ip-swap-test", Sub(Store) Seed(Store, False))
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            ClickNav(Main, "navIP")
            Dim Panel As panelIPRestrictions = GeneralValue("pnlIPRestrictions")
            Dim Own As String = Edit(Panel, "txtIP").Text
            Click(Panel, "btnAdd")
            Edit(Panel, "txtIP").EditValue = "192.0.2.7"
            Click(Panel, "btnAdd")
            Main.SaveAllSettings()
            ' A saved address is removed and another added before the next save.
            Dim BSIP As BindingSource = Member(Of BindingSource)(Panel, "bsIP")
            BSIP.Position = BSIP.Find("IPAddress", "192.0.2.7")
            Click(Panel, "btnRemove")
            Edit(Panel, "txtIP").EditValue = "192.0.2.8"
            Click(Panel, "btnAdd")
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal({Own, "192.0.2.8"}, Job.Store.Table("IPRestrictions").Rows.Cast(Of DataRow).Select(Function(R) CStr(R("IPAddress"))).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub RemovesACleaningFeeAddedInTheSameVisit()
        Using Job As New ServiceJob(Of MessageBoxCloser)("cleans-remove-test", Sub(Store) Seed(Store, False))
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            ClickNav(Main, "navMCSettings")
            Dim Panel As PanelGeneralSettings = GeneralValue("pnlMCSettings")
            ' A fee for three bedrooms is added in the grid's new row and saved, then deleted and saved.
            Dim Fees As BindingSource = Member(Of BindingSource)(Panel, "BSCleaningCosts")
            Dim Fee As DataRowView = CType(Fees.AddNew(), DataRowView)
            Fee("Bedrooms") = 3
            Fee("CleaningFee") = 90D
            Fee.EndEdit()
            Main.SaveAllSettings()
            Click(Panel, "btnDeleteCleanFee")
            Main.SaveAllSettings()
            Assert.Empty(Job.Boxes.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal(0, Job.Store.Table("CleaningCosts").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub SavesABookingRequirementRemovedAndOneAddedTogether()
        Using Job As New ServiceJob(Of MessageBoxAnswerer)("requirement-swap-test", AddressOf SeedRequirements)
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            ClickNav(Main, "navMCSettings")
            Dim Panel As PanelGeneralSettings = GeneralValue("pnlMCSettings")
            Dim Requirements As BindingSource = RequirementsLoaded(Panel)
            Requirements.Position = Requirements.Find("Code", "DEP")
            Click(Panel, "btnDeleteBookingRequirement")
            Dim Requirement As DataRowView = CType(Requirements.AddNew(), DataRowView)
            Requirement("Item") = "Arrival time"
            Requirement("Code") = "ARR"
            Requirement.EndEdit()
            Main.SaveAllSettings()
            Main.SaveAllSettings()
            Assert.Equal({"Are you sure you would like to delete the selected item?"}, Job.Boxes.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal({"PASS", "ARR"}, Job.Store.Table("BookingRequirements").Rows.Cast(Of DataRow).Select(Function(R) CStr(R("Code"))).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ASaveThatFailsLeavesTheBookingRequirementsAsTheyWere()
        Using Job As New ServiceJob(Of MessageBoxCloser)("requirement-fail-test", AddressOf SeedRequirements)
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            ClickNav(Main, "navMCSettings")
            Dim Panel As PanelGeneralSettings = GeneralValue("pnlMCSettings")
            Dim Requirements As BindingSource = RequirementsLoaded(Panel)
            ' Another session removes the deposit requirement meanwhile; this one renames both and saves twice.
            SyncLock Job.Store.Lock
                Job.Store.Table("BookingRequirements").Rows(1).Delete()
                Job.Store.Save()
            End SyncLock
            CType(Requirements(0), DataRowView)("Item") = "Passport scan"
            CType(Requirements(1), DataRowView)("Item") = "Deposit received"
            Requirements.EndEdit()
            Main.SaveAllSettings()
            Main.SaveAllSettings()
            Assert.Contains("Error saving data: SaveAllSettings: There is no row with ID 2 in BookingRequirements", Job.Boxes.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal("Passport copy", CStr(Job.Store.Table("BookingRequirements").Rows(0)("Item")))
            End SyncLock
            ' The user leaves the tab and comes back: the list is loaded again, without the edits.
            RequirementsLoaded(Panel)
        End Using
    End Sub

    <Fact>
    Public Sub RestrictedIPsRefuseALogonFromAnAddressNotListed()
        Using Job As New ServiceJob(Of MessageBoxCloser)("ip-refuse-test", Sub(Store) Seed(Store, False))
            Dim Main As frmCylavio = CompanyPastTheLicenceCheck(Job.Boxes.Captions, Job.Boxes.Texts)
            ClickNav(Main, "navIP")
            Dim Panel As panelIPRestrictions = GeneralValue("pnlIPRestrictions")
            ' This machine's address: the one the service is reached at here.
            Assert.Equal(New Uri(CStr(GeneralValue("Cylavio").Url)).Host, Edit(Panel, "txtIP").Text)
            ' Only another address is listed and the restriction ticked.
            Edit(Panel, "txtIP").EditValue = "192.0.2.7"
            Click(Panel, "btnAdd")
            Dim RestrictIP As DevExpress.XtraEditors.CheckEdit = Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckRestrictIP")
            RestrictIP.Checked = True
            RestrictIP.DataBindings(0).WriteValue()
            Main.SaveAllSettings()
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Account.LogOff()
            Assert.Equal("0", Account.LogOn("sunnymc", "pw-test", "", False))
            Assert.Contains("Username or password incorrect", Job.Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ASavedAOACategoryIsNotSentAgainOverAnotherSessionsChange()
        Using Job As New ServiceJob(Of MessageBoxCloser)("aoa-resend-test", AddressOf SeedAOACategory)
            SignOnPastLicence("pw-test", "")
            Job.Boxes.Texts.Clear()
            Dim Panel As New PanelGeneralSettings
            Using Window As Form = Host(Panel)
                Panel.GetMCSettings()
                ShowPageOf(Member(Of Control)(Panel, "GridAOACategories"))
                Dim Categories As BindingSource = Member(Of BindingSource)(Panel, "BSAOACategories")
                CType(Categories(0), DataRowView)("Description") = "Gold"
                Categories.EndEdit()
                Panel.SaveMCSettings()
                ' Another session renames it meanwhile; this one saves again (each menu click saves).
                SyncLock Job.Store.Lock
                    Job.Store.Table("AOACategories").Rows(0)("Description") = "Platinum"
                    Job.Store.Save()
                End SyncLock
                Panel.SaveMCSettings()
                Assert.Empty(Job.Boxes.Texts)
                SyncLock Job.Store.Lock
                    Assert.Equal("Platinum", CStr(Job.Store.Table("AOACategories").Rows(0)("Description")))
                End SyncLock
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ATelephoneSettingsSaveTheServiceRefusesIsReported()
        Using Job As New ServiceJob(Of MessageBoxCloser)("telephone-refused-test", Sub(Store) Seed(Store, False))
            SignOnPastLicence("pw-test", "")
            Job.Boxes.Texts.Clear()
            Dim Panel As New PanelGeneralSettings
            Dim Service As CylavioWS.Cylavio = GeneralValue("VS")
            Dim Url As String = Service.Url
            Using Window As Form = Host(Panel)
                Dim Tick As DevExpress.XtraEditors.CheckEdit = Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckCleanerMustCallFromVilla")
                ShowPageOf(Tick)
                Tick.Checked = True
                Tick.DataBindings(0).WriteValue()
                ' The service answers this save with what is wrong.
                Dim Port As Integer = FreePort()
                Dim Refusing As New CylavioServer.SoapHost(Port, Job.Store)
                Refusing.AddService("/Cylavio.asmx", New TelephoneSaveRefused)
                Refusing.Start()
                Try
                    Service.Url = "http://127.0.0.1:" & Port & "/Cylavio.asmx"
                    Panel.SaveMCSettings()
                Finally
                    Service.Url = Url
                End Try
                Assert.Contains("Error saving telephone settings: Telephone settings are locked", Job.Boxes.Texts)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BookingCategoriesThatCannotBeReadOnTheFirstVisitAreReported()
        Using Job As New ServiceJob(Of MessageBoxCloser)("categories-unread-test", Sub(Store) Seed(Store, False))
            SignOnPastLicence("pw-test", "")
            Job.Boxes.Texts.Clear()
            Dim Panel As New PanelGeneralSettings
            Dim Service As CylavioWS.Cylavio = GeneralValue("VS")
            Dim Url As String = Service.Url
            Using Window As Form = Host(Panel)
                ' The service cannot be reached when the user opens the Booking Categories tab.
                Try
                    Service.Url = "http://127.0.0.1:" & FreePort() & "/Cylavio.asmx"
                    ShowPageOf(Member(Of Control)(Panel, "pnlBookingCategoryColors"))
                Finally
                    Service.Url = Url
                End Try
                Assert.Equal(2, Job.Boxes.Texts.Count)
                Assert.StartsWith("Error reading default booking categories: ", Job.Boxes.Texts(1))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AnAOACategoryTheServiceWillNotDeleteIsReported()
        Using Job As New ServiceJob(Of MessageBoxAnswerer)("aoa-delete-refused-test", AddressOf SeedAOACategory)
            SyncLock Job.Store.Lock
                Job.Store.Table("Properties").Rows(0)("AOACategory") = 1
                Job.Store.Save()
            End SyncLock
            SignOnPastLicence("pw-test", "")
            Job.Boxes.Texts.Clear()
            Dim Panel As New PanelGeneralSettings
            Using Window As Form = Host(Panel)
                Panel.GetMCSettings()
                ShowPageOf(Member(Of Control)(Panel, "GridAOACategories"))
                Click(Panel, "btnDeleteAOACategory")
                Assert.Equal({"Are you sure you want to delete this category?", "Error deleting AOA Category: Properties are still in this category."}, Job.Boxes.Texts)
                Assert.Equal(1, Member(Of BindingSource)(Panel, "BSAOACategories").Count)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The booking requirements of the settings panel: tab Cleans, then tab Bookings, whose
    ''' selection loads them.
    ''' </summary>
    Private Shared Function RequirementsLoaded(ByVal Panel As PanelGeneralSettings) As BindingSource
        ShowPageOf(Member(Of Control)(Panel, "gridCleaningCosts"))
        ShowPageOf(Member(Of Control)(Panel, "gridBookingRequirements"))
        Return Member(Of BindingSource)(Panel, "BSBookingRequirements")
    End Function

    ''' <summary>
    ''' Seed's company with two booking requirements: 1 Passport copy (PASS) and 2 Deposit paid (DEP).
    ''' </summary>
    Private Shared Sub SeedRequirements(ByVal Store As CylavioServer.DataStore)
        Seed(Store, False)
        SyncLock Store.Lock
            Store.Table("BookingRequirements").Rows.Add(1, 1, "Passport copy", "PASS")
            Store.Table("BookingRequirements").Rows.Add(2, 1, "Deposit paid", "DEP")
            Store.Save()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Seed's company with AOA on and one AOA category: 1 Silver.
    ''' </summary>
    Private Shared Sub SeedAOACategory(ByVal Store As CylavioServer.DataStore)
        Seed(Store, False)
        SyncLock Store.Lock
            Store.Table("Users").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 1)("AOAEnabed") = True
            Store.Table("AOACategories").Rows.Add(1, 1, "Silver", 1)
            Store.Save()
        End SyncLock
    End Sub

    ''' <summary>
    ''' A management company with its owner's property and a booking; with SecureTrack on, its
    ''' administrator staff user.
    ''' </summary>
    Private Shared Sub Seed(ByVal Store As CylavioServer.DataStore, ByVal AccessControl As Boolean)
        SyncLock Store.Lock
            SeedCompanyAndOwner(Store)
            Store.Table("Users").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 1)("EnableAccessControl") = AccessControl
            Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                {"ID", 100}, {"PropertyID", 10}, {"DateFrom", Date.Today.AddDays(20)}, {"DateTo", Date.Today.AddDays(27)}, {"Name", "Ann Guest"}}))
            If AccessControl Then
                Dim Admin As New Dictionary(Of String, Object) From {
                    {"AccessControlID", 1}, {"UserID", 1}, {"Description", "Administrator"}, {"UserPassword", "admin-pw"}, {"Administrator", True}}
                For Each Flag As String In CylavioServer.DataStore.AccessFlags()
                    Admin(Flag) = True
                Next
                Store.Table("AccessControl").Rows.Add(NewRow(Store, "AccessControl", Admin))
            End If
            Store.Save()
        End SyncLock
    End Sub

    ''' <summary>
    ''' A service whose telephone settings save answers what is wrong.
    ''' </summary>
    Public Class TelephoneSaveRefused
        Public Function SaveTwilioSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As DataSet) As String
            Return "Telephone settings are locked"
        End Function
    End Class

End Class
