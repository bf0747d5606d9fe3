Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The management company's views of all its bookings: the bookings schedule (its properties and
''' bookings; dragging a booking to another property moves it), the bookings list with its search,
''' and the dashboard's arrivals and departures.
''' </summary>
Public Class BookingsScheduleTests

    <Fact>
    Public Sub TheScheduleShowsTheCompanysPropertiesAndBookingsAndSavesADragToAnotherProperty()
        Dim Answers As New List(Of String)
        Using Job As New CompanyJob("schedule-test"),
              Yes As Timer = AnswerYes(Answers)
            MainForm().ShowBookingSchedule()
            Dim Panel As PanelBookingsSchedule = GeneralValue("pnlMCBookingsSchedule")
            Dim Resources As BindingSource = Member(Of BindingSource)(Panel, "BSResources")
            Assert.Equal({"Villa Mar", "Villa Sol"}, Resources.Cast(Of DataRowView).Select(Function(R) CStr(R("MCPropertyName"))).ToArray)
            Dim Bookings As BindingSource = Member(Of BindingSource)(Panel, "BSAllBookings")
            Assert.Equal({"Ann Guest", "Dora Depart", "Eve Arrive"}, Bookings.Cast(Of DataRowView).Select(Function(R) CStr(R("Name"))).OrderBy(Function(N) N).ToArray)

            ' Drag Ann's booking from Villa Sol onto Villa Mar and confirm.
            Dim Storage As DevExpress.XtraScheduler.SchedulerStorage = Member(Of DevExpress.XtraScheduler.SchedulerStorage)(Panel, "SS1")
            Dim Source As DevExpress.XtraScheduler.Appointment = Storage.GetAppointments(Date.Today.AddDays(-10), Date.Today.AddDays(30)).Cast(Of DevExpress.XtraScheduler.Appointment).
                Single(Function(A) CInt(A.GetValue(Storage, "ID")) = 100)
            Dim Edited As New DevExpress.XtraScheduler.Appointment With {.Start = Source.Start, .End = Source.End, .ResourceId = 11}
            Dim Drop As New DevExpress.XtraScheduler.AppointmentDragEventArgs With {.SourceAppointment = Source, .EditedAppointment = Edited}
            GetType(PanelBookingsSchedule).GetMethod("sc1_AppointmentDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Panel, New Object() {Member(Of Object)(Panel, "sc1"), Drop})

            Assert.Single(Answers)
            Assert.Contains("Move from property Villa Sol to Villa Mar", Answers(0))
            Assert.Equal(11, Edited.ResourceId)
            SyncLock Job.Store.Lock
                Dim Moved As DataRow = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 100)
                Assert.Equal(11, CInt(Moved("PropertyID")))
                Assert.Equal(Date.Today.AddDays(5), CDate(Moved("DateFrom")))
                Assert.Equal(Date.Today.AddDays(12), CDate(Moved("DateTo")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ACutBookingPastesOntoAnotherOwnPropertyButNotOntoASupplierProperty()
        Using Job As New CompanyJob("schedule-paste-test"),
              Closer As New MessageBoxCloser
            SyncLock Job.Store.Lock
                ' The company's holding (AOA) property and a supplier property; Ann's booking has an AOA category.
                For Each P As Object() In {New Object() {13, "Holding", True, False}, New Object() {14, "Villa Prov", False, True}}
                    Job.Store.Table("Properties").Rows.Add(NewRow(Job.Store, "Properties", New Dictionary(Of String, Object) From {
                        {"ID", P(0)}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", P(1)}, {"AOAProperty", P(2)}, {"SupplierProperty", P(3)}, {"Bedrooms", 3}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Next
                Job.Store.Table("AOACategories").Rows.Add(NewRow(Job.Store, "AOACategories", New Dictionary(Of String, Object) From {{"ID", 1}, {"MCUserID", 1}, {"Description", "Standard"}, {"Rank", 1}}))
                Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 100)("AOACategory") = 1
            End SyncLock
            MainForm().ShowBookingSchedule()
            Dim Panel As PanelBookingsSchedule = GeneralValue("pnlMCBookingsSchedule")
            Dim Sc1 As DevExpress.XtraScheduler.SchedulerControl = Member(Of DevExpress.XtraScheduler.SchedulerControl)(Panel, "sc1")
            Dim Storage As DevExpress.XtraScheduler.SchedulerStorage = Member(Of DevExpress.XtraScheduler.SchedulerStorage)(Panel, "SS1")
            Dim PropertyOfAnn = Function()
                                    SyncLock Job.Store.Lock
                                        Return CInt(Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 100)("PropertyID"))
                                    End SyncLock
                                End Function

            ' Select Ann's booking (Villa Sol) and Cut: it goes to the holding property.
            Sc1.SelectedAppointments.Add(Storage.GetAppointments(Date.Today, Date.Today.AddDays(30)).Cast(Of DevExpress.XtraScheduler.Appointment).Single(Function(A) CInt(A.GetValue(Storage, "ID")) = 100))
            Click(Panel, "btnCut")
            Assert.Equal(13, PropertyOfAnn())

            ' Paste onto the supplier property: refused. Onto Villa Mar, free on Ann's dates: moved.
            Sc1.SelectedResource = Storage.Resources.GetResourceById(14)
            Click(Panel, "btnPaste")
            Assert.Equal({"Supplier property"}, Closer.Captions)
            Assert.Equal(13, PropertyOfAnn())
            Sc1.SelectedResource = Storage.Resources.GetResourceById(11)
            Click(Panel, "btnPaste")
            Assert.Equal({"Supplier property"}, Closer.Captions)
            Assert.Equal(11, PropertyOfAnn())
            Assert.Equal(11, CInt(Storage.GetAppointments(Date.Today, Date.Today.AddDays(30)).Cast(Of DevExpress.XtraScheduler.Appointment).Single(Function(A) CInt(A.GetValue(Storage, "ID")) = 100).ResourceId))
        End Using
    End Sub

    <Fact>
    Public Sub TheBookingsListShowsAllBookingsAndSearchesThem()
        Using Job As New CompanyJob("bookingslist-test"),
              Closer As New MessageBoxCloser
            ' As the program's MC module and its "Bookings List" link make and show it.
            Dim Panel As New panelBookingsList
            MainForm().AddPanel(Panel)
            MainForm().ShowPanel(Panel)
            Panel.GetBookings(True)
            Dim Bookings As BindingSource = Member(Of BindingSource)(Panel, "bsBookings")
            Dim Names = Function() Bookings.Cast(Of DataRowView).Select(Function(R) CStr(R("Name"))).OrderBy(Function(N) N).ToArray
            Assert.Equal({"Ann Guest", "Dora Depart", "Eve Arrive"}, Names())
            Dim Ann As DataRowView = Bookings.Cast(Of DataRowView).Single(Function(R) CStr(R("Name")) = "Ann Guest")
            Assert.Equal("Villa Sol", CStr(Ann("MCPropertyName")))
            Assert.Equal(7, CInt(Ann("NumNights")))

            ' The tax report dates set from arrival before a search are saved, not dropped by its reload.
            Click(Panel, "btnProcessTaxDate")
            ' Search, with cancelled bookings included.
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckIncludeCancelled").Checked = True
            Member(Of Control)(Panel, "txtSearchString").Text = "carl"
            Click(Panel, "btnSearch")
            Assert.Equal({"Carl Cancel"}, Names())
            Assert.True(CBool(Bookings.Cast(Of DataRowView).Single()("Cancelled")))
            SyncLock Job.Store.Lock
                Assert.Equal(Date.Today.AddDays(5), CDate(Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 100)("TaxReportDate")))
            End SyncLock

            ' The taxed bookings on Villa Mar, listed with financials: each charge before tax, its tax and with tax.
            SeedTaxedBookings(Job.Store, 11)
            Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckIncludeFinancials").Checked = True
            Member(Of Control)(Panel, "txtSearchString").Text = ""
            Click(Panel, "btnSearch")
            Dim Figures = Function(ID As Integer, Columns As String) Columns.Split(" "c).Select(Function(C) Bookings.Cast(Of DataRowView).Single(Function(R) CInt(R("ID")) = ID)(C)).ToArray
            Assert.Equal(New Object() {1000D, 150D, 1150D, 100D, 10D, 110D, 50D, 5D, 55D, 70D, 7D, 77D, 80D, 12D, 92D, 1300D, 184D, 1484D, 0D, 1484D},
                         Figures(300, "RentalExTax TaxOnRental RentalIncTax CleaningFeeExTax TaxOnCleaningFee CleaningFeeIncTax BookingFeeExTax TaxOnBookingFee BookingFeeIncTax " &
                                      "PoolHeatExTax TaxOnPoolHeat PoolHeatIncTax ExtrasExTax TaxOnExtras ExtrasIncTax TotalExTax TotalTax TotalIncTax AmountReceived AmountDue"))
            Assert.Equal(New Object() {0D, 650D}, Figures(304, "TotalTax TotalIncTax"))
            Assert.Equal(New Object() {60D}, Figures(302, "AmountDue"))
            Assert.Empty(Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub TheDashboardShowsTodaysArrivalsAndDepartures()
        Using Job As New CompanyJob("dashboard-test"),
              Closer As New MessageBoxCloser
            SyncLock Job.Store.Lock
                ' Eve's booking in the company's category, as 001 files the bookings it makes.
                Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 103)("BookingCategory") = 14
            End SyncLock
            MainForm().ShowDashboard()
            Dim Panel As panelDashBoard = GeneralValue("pnlDashboard")
            Dim Tabs As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "tabDashboard")

            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbArrivals")
            Dim Arrivals As DataRowView = Panel.BSArrivingBookings.Cast(Of DataRowView).Single()
            Assert.Equal("Eve Arrive", CStr(Arrivals("Name")))
            Assert.Equal("Villa Mar", CStr(Arrivals("MCPropertyName")))
            Assert.Equal(103, CInt(Arrivals("BookingID")))
            Assert.Equal({"MC", Drawing.Color.White.ToArgb, Drawing.Color.Black.ToArgb}, {Arrivals("Code"), Arrivals("Color"), Arrivals("TextColor")})

            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tbDepartures")
            ' Departures from today to three days on, the soonest first.
            Assert.Equal({"Dora Depart", "Eve Arrive"}, Panel.BSDepartingBookings.Cast(Of DataRowView).Select(Function(R) CStr(R("Name"))).ToArray)
            Assert.Equal("Villa Sol", CStr(Panel.BSDepartingBookings.Cast(Of DataRowView).First()("MCPropertyName")))
            Assert.Empty(Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub TheCompanyPicksItsOwnScheduleFromTheCompaniesList()
        Using Job As New CompanyJob("ownschedule-test"),
              Closer As New MessageBoxCloser
            SyncLock Job.Store.Lock
                ' The other company lets this one see its schedule, so the list of companies shows.
                Job.Store.Table("MCScheduleAccess").Rows.Add(5, 1)
            End SyncLock
            MainForm().ShowBookingSchedule()
            Dim Panel As PanelBookingsSchedule = GeneralValue("pnlMCBookingsSchedule")
            Assert.Equal(1, CInt(Member(Of BindingSource)(Panel, "bsMCs").Cast(Of DataRowView).First()("MCUserID")))
            Edit(Panel, "gleMCs").EditValue = 1
            Click(Panel, "btnRefreshMCView")
            Assert.Equal({"Villa Mar", "Villa Sol"}, Member(Of BindingSource)(Panel, "BSResources").Cast(Of DataRowView).Select(Function(R) CStr(R("MCPropertyName"))).ToArray)
            Assert.Equal({"Ann Guest", "Dora Depart", "Eve Arrive"}, Member(Of BindingSource)(Panel, "BSAllBookings").Cast(Of DataRowView).Select(Function(R) CStr(R("Name"))).OrderBy(Function(N) N).ToArray)
            Assert.Empty(Closer.Captions)
        End Using
    End Sub

    ''' <summary>
    ''' The service with a management company's data, the company logged on through the program
    ''' and, in this process only, past its (expired) licence check. Disposing signs out and
    ''' deletes the data file.
    ''' </summary>
    Private NotInheritable Class CompanyJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Private ReadOnly DataFile As String

        Public Sub New(ByVal Prefix As String)
            SignedOut()
            DataFile = NewDataFile(Prefix)
            Store = New CylavioServer.DataStore(DataFile)
            Seed(Store)
            StartService(Store)
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            ' The logon's notice of the expired licence is closed.
            Using New MessageBoxCloser
                Assert.Equal("1", Account.LogOn("sunnymc", "pw-test", "", False))
            End Using
            PastTheLicenceCheck()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            SignedOut()
            File.Delete(DataFile)
        End Sub
    End Class

    ''' <summary>
    ''' A company with two properties of its owner and one of another company's; bookings that
    ''' depart today (Dora), arrive today (Eve, for three nights) and come later (Ann), a cancelled one (Carl), a quote
    ''' and the other company's guest.
    ''' </summary>
    Private Shared Sub Seed(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 1}, {"UserName", "sunnymc"}, {"Password", "pw-test"}, {"Email", "mc@example.com"}, {"MC", True}, {"mcname", "Sunny Rentals"}, {"AOAEnabed", True}, {"DateAdded", Date.Today.AddYears(-2)}}))
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 2}, {"UserName", "villaowner"}, {"Password", "pw-owner"}, {"Email", "owner@example.com"}, {"FirstName", "Olga"}, {"LastName", "Owner"}, {"MCUserID", 1}, {"DateAdded", Date.Today.AddYears(-2)}}))
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 5}, {"UserName", "othermc"}, {"Password", "pw-other"}, {"Email", "other@example.com"}, {"MC", True}, {"mcname", "Other Rentals"}, {"DateAdded", Date.Today.AddYears(-2)}}))
            For Each P As Object() In {New Object() {10, 2, 1, "Villa Sol"}, New Object() {11, 2, 1, "Villa Mar"}, New Object() {12, 5, 5, "Villa Otra"}}
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", P(0)}, {"UserID", P(1)}, {"MCUserID", P(2)}, {"PropertyName", P(3)}, {"Bedrooms", 3}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Next
            For Each B As Object() In {New Object() {100, 10, 5, 12, "Ann Guest", False, False}, New Object() {101, 11, 5, 9, "Carl Cancel", True, False},
                                       New Object() {102, 10, -4, 0, "Dora Depart", False, False}, New Object() {103, 11, 0, 3, "Eve Arrive", False, False},
                                       New Object() {104, 12, 0, 2, "Other Guest", False, False}, New Object() {105, 11, 20, 25, "Quote Guest", False, True}}
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", B(0)}, {"PropertyID", B(1)}, {"DateFrom", Date.Today.AddDays(CInt(B(2)))}, {"DateTo", Date.Today.AddDays(CInt(B(3)))}, {"Name", B(4)},
                    {"Cancelled", B(5)}, {"IsQuote", B(6)}, {"DateAdded", Date.Today.AddDays(-10)}}))
            Next
            Store.Save()
        End SyncLock
    End Sub

End Class
