Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The Reservation Exchange jobs: a company takes a CRS reservation into one of its properties on
''' the exchange; the CRS administrator adds, edits and deletes reservations and confirms or takes
''' back a requested one; a company lets its SuperSite agent book its properties at a rate set and
''' approves or denies the agent's bookings; an agent it creates signs on as a SuperSite agent.
''' </summary>
Public Class ExchangeTests

    <Fact>
    Public Sub ACompanyRequestsAReservationIntoItsPropertyOnTheExchange()
        Using Job As New ExchangeJob("sunnymc", "pw-test")
            Dim Panel As panelCRS = Job.ShowExchange()
            ' The reservation offered to every company and the one it requested earlier; the one offered to
            ' another company only is not listed.
            Dim Reservations As BindingSource = Member(Of BindingSource)(Panel, "BSCylavioBookings")
            Assert.Equal({"TO-501", "TO-503"}, Reservations.Cast(Of DataRowView).Select(Function(R) CStr(R("Ref"))).ToArray)
            Assert.Equal("TO-501", CStr(Reservations.Current("Ref")))
            Assert.Equal(7, CInt(Reservations.Current("Nights")))

            ' Villa Sol taken off the exchange: no property of the company suits the reservation.
            Job.SetOnExchange(10, False)
            Click(Panel, "btnShowAvailableProperties")
            Assert.Contains("You have no properties available that meet the requirements for this booking", Job.Answers.Texts)

            ' Back on the exchange: Villa Sol suits and is free; Casa Luna is too small.
            Job.SetOnExchange(10, True)
            Click(Panel, "btnShowAvailableProperties")
            Dim Properties As BindingSource = Member(Of BindingSource)(Panel, "BSAvailableProperties")
            Assert.Equal(1, Properties.Count)
            Assert.Equal(10, CInt(Properties.Current("ID")))
            Assert.Equal(-1, CInt(Properties.Current("Available")))
            Assert.True(Member(Of Control)(Panel, "btnRequestBooking").Enabled)

            ' The terms are agreed to, then the request confirmed.
            Dim ConfirmWasOff As Boolean = False
            Using Terms As New FormAnswerer(Function(F) TypeOf F Is frmCRSMCRequestBooking,
                                            Sub(F)
                                                ConfirmWasOff = Not Member(Of Control)(F, "btnConfirm").Enabled
                                                Member(Of CheckBox)(F, "ckAgree").Checked = True
                                                Click(F, "btnConfirm")
                                            End Sub)
                Click(Panel, "btnRequestBooking")
            End Using
            Assert.True(ConfirmWasOff)
            SyncLock Job.Store.Lock
                Dim Reservation As DataRow = Job.Reservation(1)
                Assert.Equal(10, CInt(Reservation("PropertyID")))
                Assert.Equal(1, CInt(Reservation("MCUserID")))
                Assert.Equal(0, CInt(Reservation("Confirmed")))
                Dim Booking As DataRow = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(B) CInt(B("ID")) = CInt(Reservation("LiveBookingID")))
                Assert.Equal(10, CInt(Booking("PropertyID")))
                Assert.Equal("Tom Tour", CStr(Booking("Name")))
                Assert.Equal(56, CInt(Booking("BookingCategory")))
                Assert.Equal(Date.Today.AddDays(30), CDate(Booking("DateFrom")))
                Assert.Equal(Date.Today.AddDays(37), CDate(Booking("DateTo")))
                Assert.Contains(Job.Answers.Texts, Function(T) T.Contains("Your new booking ID is " & CInt(Booking("ID")) & "."))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheAdministratorAddsEditsAndDeletesAReservation()
        Using Job As New ExchangeJob("crsadmin", "pw-admin")
            Dim Panel As panelCRS = Job.ShowAdmin()
            Dim Admin As BindingSource = Member(Of BindingSource)(Panel, "BSAdminCylavioBookings")
            Assert.Equal(3, Admin.Count)

            Click(Panel, "btnShowAddNewBookingForm")
            Member(Of Control)(Panel, "txtSupplierRef").Text = "TO-777"
            Member(Of Control)(Panel, "txtGuestName").Text = "Gail Group"
            Member(Of Control)(Panel, "txtNumGuests").Text = "4"
            Member(Of Control)(Panel, "txtBedrooms").Text = "3"
            Member(Of Control)(Panel, "txtCRS_Rate").Text = "800"
            Member(Of Control)(Panel, "txtRate").Text = "700"
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "gleNewMCVisibility").EditValue = 1
            Click(Panel, "btnAddNewBooking")
            Assert.Equal(4, Admin.Count)
            Assert.Equal("TO-777", CStr(Admin.Current("Ref")))
            Assert.Equal(100D, CDec(Admin.Current("Profit")))
            Dim NewID As Integer = CInt(Admin.Current("ID"))

            ' The rate edited in the list is saved with the program's Save.
            CType(Admin.Current, DataRowView)("Rate") = 720D
            MainForm().SaveAllSettings()
            SyncLock Job.Store.Lock
                Dim Added As DataRow = Job.Reservation(NewID)
                Assert.Equal("Gail Group", CStr(Added("GuestName")))
                Assert.Equal(4, CInt(Added("NumGuests")))
                Assert.Equal(1, CInt(Added("MCVisibility")))
                Assert.Equal(800D, CDec(Added("CRS_Rate")))
                Assert.Equal(720D, CDec(Added("Rate")))
            End SyncLock

            ' A reservation a company has requested can't be deleted; an open one can.
            Panel.GotoBooking(3)
            Click(Panel, "btnDeleteBooking")
            Assert.Contains(Job.Answers.Texts, Function(T) T.StartsWith("Can not delete this booking because it has been requested by an MC"))
            Panel.GotoBooking(NewID)
            Click(Panel, "btnDeleteBooking")
            Assert.Equal(3, Admin.Count)
            SyncLock Job.Store.Lock
                Assert.Null(Job.Reservation(NewID))
                Assert.NotNull(Job.Reservation(3))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheAdministratorConfirmsAndThenTakesBackARequestedReservation()
        Using Job As New ExchangeJob("crsadmin", "pw-admin")
            Dim Panel As panelCRS = Job.ShowAdmin()
            Dim Admin As BindingSource = Member(Of BindingSource)(Panel, "BSAdminCylavioBookings")
            Panel.GotoBooking(3)
            Assert.True(Member(Of Control)(Panel, "btnConfirmBooking").Enabled)
            Click(Panel, "btnConfirmBooking")
            Assert.Contains("Booking confirmed and email sent to MC.", Job.Answers.Texts)
            Panel.GotoBooking(3)
            Assert.Equal(-1, CInt(Admin.Current("Confirmed")))
            SyncLock Job.Store.Lock
                Assert.Equal(-1, CInt(Job.Reservation(3)("Confirmed")))
                Assert.Contains(Job.Store.Table("Emails").Rows.Cast(Of DataRow), Function(E) CStr(E("ToAddress")) = "mc@example.com" AndAlso CStr(E("Subject")) = "CRS booking TO-503 confirmed")
            End SyncLock

            ' Taken back: the company's booking goes, the company is told why, and the reservation is offered again.
            Click(Panel, "btnDropDownRejectBooking")
            Member(Of Control)(Panel, "txtRejectionReason").Text = "The guest moved to a hotel"
            Click(Panel, "btnRejectBooking")
            Assert.Contains("Booking rejected and email sent to MC.", Job.Answers.Texts)
            SyncLock Job.Store.Lock
                Dim Reservation As DataRow = Job.Reservation(3)
                Assert.Equal(0, CInt(Reservation("PropertyID")))
                Assert.Equal(0, CInt(Reservation("Confirmed")))
                Assert.DoesNotContain(Job.Store.Table("Bookings").Rows.Cast(Of DataRow), Function(B) CInt(B("ID")) = 200)
                Assert.Contains(Job.Store.Table("Emails").Rows.Cast(Of DataRow), Function(E) CStr(E("ToAddress")) = "mc@example.com" AndAlso CStr(E("Body")).Contains("The guest moved to a hotel"))
            End SyncLock
            Panel.GotoBooking(3)
            Assert.Equal(0, CInt(Admin.Current("PropertyID")))
        End Using
    End Sub

    <Fact>
    Public Sub TheTourOperatorsUpcomingArrivalsAreListedAndPrinted()
        Using Job As New ExchangeJob("suntours", "pw-tour")
            ' The reservation requested into Villa Sol, confirmed, is of the tour operator's contact 1624.
            SyncLock Job.Store.Lock
                Job.Reservation(3)("Confirmed") = -1
                Job.Reservation(3)("Supplier") = 1624
                Job.Store.Save()
            End SyncLock
            Dim Panel As panelCRS = Job.ShowExchange()
            Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "tabControl").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbQuaraVan")
            Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "tabQuaraVan").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbQuaraVanUpcomingArrivals")
            Application.DoEvents()
            Dim Arrivals As BindingSource = Member(Of BindingSource)(Panel, "BSTOBookingsList")
            Assert.Same(Arrivals, Member(Of DevExpress.XtraGrid.GridControl)(Panel, "GridControl1").DataSource)
            Assert.Equal({"TO-503 Vic Requested 7 10"}, Arrivals.Cast(Of DataRowView).Select(Function(R) R("Ref") & " " & R("GuestName") & " " & R("Nights") & " " & R("PropertyID")).ToArray)

            Assert.Equal({"Print Preview - CRSAdminPrintProperty"}, PrintPreviews(Sub() Click(Panel, "btnTOPrintProperty")))
            Assert.Empty(Job.Answers.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ACompanyLetsItsAgentBookPropertiesAtARateSet()
        Using Job As New ExchangeJob("sunnymc", "pw-test")
            Dim Panel As panelSuperSites = Job.ShowSuperSites()
            Assert.Empty(Job.Answers.Texts)
            Assert.Equal(1, Member(Of BindingSource)(Panel, "BSSupersiteAgents").Count)
            Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, "gleAgent").EditValue = 3
            Dim Assigned As BindingSource = Member(Of BindingSource)(Panel, "bsBookingAgentPropertyList")
            Assert.Equal(0, Assigned.Count)

            ' The Add Properties drop-down lists both properties; Villa Sol is ticked and added.
            Member(Of DevExpress.XtraBars.PopupControlContainer)(Panel, "popupAddProperty").ShowPopup(Point.Empty)
            Dim Offered As BindingSource = Member(Of BindingSource)(Panel, "bsAddPropertyList")
            Assert.Equal(2, Offered.Count)
            Offered.Position = Offered.Find("PropertyID", 10)
            CType(Offered.Current, DataRowView)("Selected") = True
            Click(Panel, "btnAssignPropertiesToAgent")
            Assert.Equal(1, Assigned.Count)
            Assert.Equal("Villa Sol", CStr(Assigned.Current("MCPropertyName")))

            ' The agent books Villa Sol at the company's agent rate set.
            CType(Assigned.Current, DataRowView)("MCRateSetID") = 2
            MainForm().SaveAllSettings()
            SyncLock Job.Store.Lock
                Dim Row As DataRow = Job.Store.Table("AgentProperties").Rows.Cast(Of DataRow).Single()
                Assert.Equal(3, CInt(Row("AgentUserID")))
                Assert.Equal(10, CInt(Row("PropertyID")))
                Assert.Equal(2, CInt(Row("MCRateSetID")))
            End SyncLock

            ' Auto Setup adds the other property; Remove Property takes it away again.
            Click(Panel, "btnAutoSetupAgentProperties")
            Assert.Equal(2, Assigned.Count)
            Assigned.Position = Assigned.Find("PropertyID", 11)
            Click(Panel, "btnRemoveProperty")
            Assert.Contains(Job.Answers.Texts, Function(T) T.StartsWith("Remove property 'Casa Luna' from agent"))
            Assert.Equal(1, Assigned.Count)
            SyncLock Job.Store.Lock
                Assert.Equal(10, CInt(Job.Store.Table("AgentProperties").Rows.Cast(Of DataRow).Single()("PropertyID")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ACompanyApprovesOneAgentBookingAndDeniesAnother()
        Using Job As New ExchangeJob("sunnymc", "pw-test")
            ' The company works with the agent bookings module (an account setting its seeded logon has off).
            CType(GeneralValue("eUser"), CylavioS.SecureUsers).ShowOldAgentModule = True
            Dim Panel As panelSuperSites = Job.ShowSuperSites()
            Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "tabMain").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tabAgentBookings")
            Dim Pending As BindingSource = Member(Of BindingSource)(Panel, "BSAgentBookings")
            Assert.Equal(2, Pending.Count)

            Pending.Position = Pending.Find("ID", 300)
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckNotifyAgentApprove").Checked = True
            ' Approved from the Approve Booking drop-down, which closes.
            Dim ApprovePopup As DevExpress.XtraBars.PopupControlContainer = Member(Of DevExpress.XtraBars.PopupControlContainer)(Panel, "popupApproveBooking")
            ApprovePopup.ShowPopup(Point.Empty)
            Click(Panel, "btnApprove")
            Assert.False(ApprovePopup.FindForm().Visible)
            Assert.Contains(Job.Answers.Texts, Function(T) T.StartsWith("This booking has been approved and a standard 'end of stay' clean has been added"))
            Assert.Equal(1, Pending.Count)
            SyncLock Job.Store.Lock
                Dim Approved As DataRow = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(B) CInt(B("ID")) = 300)
                Assert.False(CBool(Approved("IsQuote")))
                Dim Clean As DataRow = Job.Store.Table("Cleans").Rows.Cast(Of DataRow).Single(Function(C) CInt(C("BookingID")) = 300)
                Assert.Equal(Date.Today.AddDays(67), CDate(Clean("Date")))
                Assert.Contains(Job.Store.Table("Emails").Rows.Cast(Of DataRow), Function(E) CStr(E("ToAddress")) = "agent@example.com" AndAlso CStr(E("Subject")) = "Booking approved")
            End SyncLock

            ' Denied without telling the agent.
            Pending.Position = Pending.Find("ID", 301)
            Click(Panel, "btnConfirmDeny")
            Assert.Equal(0, Pending.Count)
            SyncLock Job.Store.Lock
                Assert.DoesNotContain(Job.Store.Table("Bookings").Rows.Cast(Of DataRow), Function(B) CInt(B("ID")) = 301)
                Assert.DoesNotContain(Job.Store.Table("Emails").Rows.Cast(Of DataRow), Function(E) CStr(E("Subject")) = "Booking declined")
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub AnAgentTheCompanyCreatesSignsOnAsASuperSiteAgent()
        Using Job As New ExchangeJob("sunnymc", "pw-test")
            ' The company with an agent quotes as one of its agents.
            Assert.True(CType(GeneralValue("eUser"), CylavioS.SecureUsers).HasSupersiteAgents)
            ' Create SuperSite agent, filled in and sent.
            Using Form As New frmAddSuperSiteAgent
                For Each Box As String() In {New String() {"txtNewUserName", "sunagent"}, New String() {"txtNewPassword", "pw-sun"}, New String() {"txtEmailAddress", "sun@example.com"},
                                            New String() {"txtFirstName", "Sue"}, New String() {"txtLastName", "Sun"}, New String() {"txtCompanyName", "Sun Travel"}}
                    Member(Of Control)(Form, Box(0)).Text = Box(1)
                Next
                Form.CreateAgent()
            End Using
            Assert.Contains("Agent Created", Job.Answers.Captions)
            SignedOut()
            ' The link as the main window starts with it (an owner's logon earlier in this run hid it).
            Dim Link As DevExpress.XtraNavBar.NavBarItem = Member(Of DevExpress.XtraNavBar.NavBarItem)(MainForm(), "navBookingAgents")
            Link.Visible = True
            Assert.NotEqual("0", CType(GeneralValue("PnlAccount"), PanelAccount).LogOn("sunagent", "pw-sun", "", False))
            Assert.True(Link.Visible)
            Assert.True(PastTheLicenceCheck().SupersiteAgentOnly)
            ' An agent's licence adds no property.
            Job.Answers.Captions.Clear()
            MainForm().AddNewProperty()
            Assert.Equal({"Cannot add property"}, Job.Answers.Captions.ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' A company on the exchange with its owner's two properties (Villa Sol has four bedrooms and a
    ''' pool, Casa Luna two bedrooms), its SuperSite agent with two bookings waiting for approval, its
    ''' rate sets, and the CRS administrator with three reservations: one open to all, one offered to
    ''' another company, and one the company requested into Villa Sol. One of them signs on past the
    ''' licence check.
    ''' </summary>
    Private NotInheritable Class ExchangeJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Answers As New MessageBoxAnswerer
        Private ReadOnly DataFile As String = NewDataFile("exchange-test")

        Public Sub New(ByVal UserName As String, ByVal Password As String)
            SignedOut()
            SetGeneral("pnlGetBookings", Nothing)
            SetGeneral("pnlBookingAgents", Nothing)
            Store = New CylavioServer.DataStore(DataFile)
            Seed()
            StartService(Store)
            Dim Main As frmCylavio = MainForm()
            Main.Show()
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Assert.NotEqual("0", Account.LogOn(UserName, Password, "", False))
            PastTheLicenceCheck()
            Answers.Texts.Clear()
        End Sub

        ''' <summary>
        ''' The Reservation Exchange as its side-menu link (shown to accounts CRS is activated for) opens it.
        ''' </summary>
        Public Function ShowExchange() As panelCRS
            Assert.True(Member(Of DevExpress.XtraNavBar.NavBarItem)(MainForm(), "navCRS").Visible)
            ClickNav(MainForm(), "navCRS")
            Return GeneralValue("pnlGetBookings")
        End Function

        Public Function ShowSuperSites() As panelSuperSites
            ClickNav(MainForm(), "navBookingAgents")
            Return GeneralValue("pnlBookingAgents")
        End Function

        ''' <summary>
        ''' The Reservation Exchange's Admin tab, chosen by the administrator.
        ''' </summary>
        Public Function ShowAdmin() As panelCRS
            Dim Panel As panelCRS = ShowExchange()
            Dim AdminTab As DevExpress.XtraTab.XtraTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tabAdmin")
            Assert.True(AdminTab.PageVisible)
            Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "tabControl").SelectedTabPage = AdminTab
            Application.DoEvents()
            Assert.Empty(Answers.Texts)
            Return Panel
        End Function

        Public Sub SetOnExchange(ByVal PropertyID As Integer, ByVal OnExchange As Boolean)
            SyncLock Store.Lock
                Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(P) CInt(P("ID")) = PropertyID)("AcceptCylavioBookings") = OnExchange
                Store.Save()
            End SyncLock
        End Sub

        Public Function Reservation(ByVal ID As Integer) As DataRow
            Return Store.Table("CylavioBookings").Rows.Cast(Of DataRow).SingleOrDefault(Function(R) CInt(R("ID")) = ID)
        End Function

        Private Sub Seed()
            SyncLock Store.Lock
                Dim Users As DataTable = Store.Table("Users")
                Users.Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"UserName", "sunnymc"}, {"Password", "pw-test"}, {"FirstName", "Sam"}, {"LastName", "Sunny"}, {"Email", "mc@example.com"},
                    {"MC", True}, {"mcname", "Sunny Rentals"}, {"DateAdded", Date.Today.AddYears(-2)}, {"CylavioBookingsAllowed", True}}))
                Users.Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                    {"ID", 2}, {"UserName", "villaowner"}, {"Password", "pw-owner"}, {"FirstName", "Olga"}, {"LastName", "Owner"},
                    {"MCUserID", 1}, {"DateAdded", Date.Today.AddYears(-2)}}))
                Users.Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                    {"ID", 3}, {"UserName", "globeagent"}, {"Password", "pw-agent"}, {"FirstName", "Gil"}, {"LastName", "Globe"}, {"mcname", "Globe Travel"}, {"Email", "agent@example.com"},
                    {"UserType", "SuperSiteAgent"}, {"DateAdded", Date.Today.AddYears(-1)}}))
                Users.Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                    {"ID", 4}, {"UserName", "crsadmin"}, {"Password", "pw-admin"}, {"FirstName", "Cora"}, {"LastName", "Admin"}, {"Email", "crs@example.com"},
                    {"MC", True}, {"mcname", "CRS"}, {"DateAdded", Date.Today.AddYears(-3)}, {"CylavioBookingAdmin", True}, {"CylavioBookingsAllowed", True}}))
                ' A tour operator's account (one of the two the program gives the Upcoming Arrivals tab to), not a CRS administrator.
                Users.Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                    {"ID", 15426}, {"UserName", "suntours"}, {"Password", "pw-tour"}, {"mcname", "Sun Tours"}, {"Email", "tours@example.com"}, {"DateAdded", Date.Today.AddYears(-1)}, {"CylavioBookingsAllowed", True}}))
                Store.Table("SuperSiteAgents").Rows.Add(NewRow(Store, "SuperSiteAgents", New Dictionary(Of String, Object) From {
                    {"MCUserID", 1}, {"AgentUserID", 3}, {"DateAdded", Date.Today.AddMonths(-6)}}))
                For Each P As Object() In {New Object() {10, "Villa Sol", 4, 8, True}, New Object() {11, "Casa Luna", 2, 4, False}}
                    Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                        {"ID", P(0)}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", P(1)}, {"Bedrooms", P(2)}, {"Sleeps", P(3)}, {"Pool", P(4)},
                        {"PropertyClass", 2}, {"AcceptCylavioBookings", True}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Next
                For Each S As Object() In {New Object() {1, "Standard rates"}, New Object() {2, "Agent rates"}}
                    Store.Table("RateSets").Rows.Add(NewRow(Store, "RateSets", New Dictionary(Of String, Object) From {{"ID", S(0)}, {"MCUserID", 1}, {"SetName", S(1)}}))
                Next
                For Each C As Object() In {New Object() {1, "TO-501", "Tom Tour", 0, 0, 0, 0}, New Object() {2, "TO-502", "Una Elsewhere", 99, 0, 0, 0},
                                           New Object() {3, "TO-503", "Vic Requested", 0, 10, 1, 200}}
                    Store.Table("CylavioBookings").Rows.Add(NewRow(Store, "CylavioBookings", New Dictionary(Of String, Object) From {
                        {"ID", C(0)}, {"Ref", C(1)}, {"GuestName", C(2)}, {"TourOp", "Sun Tours"}, {"DateAdded", Date.Today.AddDays(-3)},
                        {"ArrivalDate", Date.Today.AddDays(30 + 10 * CInt(C(0)) - 10)}, {"DepartureDate", Date.Today.AddDays(37 + 10 * CInt(C(0)) - 10)},
                        {"NumGuests", 6}, {"Bedrooms", 4}, {"PoolRequired", -1}, {"PropertyClass", 1}, {"Rate", 900D}, {"CRS_Rate", 1000D},
                        {"MCVisibility", C(3)}, {"PropertyID", C(4)}, {"MCUserID", C(5)}, {"LiveBookingID", C(6)}}))
                Next
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", 200}, {"PropertyID", 10}, {"Name", "Vic Requested"}, {"DateFrom", Date.Today.AddDays(50)}, {"DateTo", Date.Today.AddDays(57)},
                    {"BookingCategory", 56}, {"CylavioBookingID", 3}, {"DateAdded", Date.Today.AddDays(-1)}}))
                For Each Q As Object() In {New Object() {300, "Pat Pending", 60}, New Object() {301, "Dee Denied", 70}}
                    Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                        {"ID", Q(0)}, {"PropertyID", 10}, {"Name", Q(1)}, {"DateFrom", Date.Today.AddDays(CInt(Q(2)))}, {"DateTo", Date.Today.AddDays(CInt(Q(2)) + 7)},
                        {"IsQuote", True}, {"BookingAgentUserID", 3}, {"BaseRentalAmount", 1200D}, {"DateAdded", Date.Today.AddDays(-2)}}))
                Next
                Store.Save()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            SignedOut()
            SetGeneral("pnlGetBookings", Nothing)
            SetGeneral("pnlBookingAgents", Nothing)
            Answers.Dispose()
            File.Delete(DataFile)
        End Sub
    End Class

End Class
