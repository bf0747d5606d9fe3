' These tests cover change tracking for a company whose user record has EnableAuditing set. Edits
' are made through the booking summary, the owner-account payment dialog and the works orders
' panel. The changes are then checked in the User Change Tracking panel or in a works order's
' history popup. A separate test looks up a property's co-ordinates against a seeded Gazetteer
' row. AuditedJob seeds the store through its ServiceJob base and signs the office manager on to
' the main window. Panels are opened with ClickNav and then fetched from GeneralValue by name.
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The change history of a company whose account has auditing on: a booking's changed rent and an
''' owner-account entry in User Change Tracking, a works order's history behind its Track button;
''' and a property's co-ordinates looked up from its address.
''' </summary>
Public Class ChangeTrackingTests

    <Fact>
    Public Sub ABookingChangeAndAnOwnerAccountEntryShowInUserChangeTracking()
        Using Job As New AuditedJob
            Dim Summary As New frmTotalBookingSummary
            Try
                ' Booking 100's rent is changed from 700 to 800 here, and the form is closed. The
                ' tracking panel later expects this booking as a single Update with 800.
                Summary.BookingID = 100
                Summary.Show()
                Member(Of DevExpress.XtraEditors.BaseEdit)(Summary, "txtBaseRentalAmount").EditValue = 800D
            Finally
                Summary.Close()
                Summary.Dispose()
            End Try
            ' Add Payment from the owner accounts.
            ClickNav(Job.Main, "navEscrowAccounts")
            ' The payment dialog is created directly, after the navigation has opened the owner
            ' accounts.
            Dim Dialog As New frmAddEscrowPayment
            Dialog.Show()
            Try
                ' An amount of -80 is entered. The tracked entry is later expected to show a Debit
                ' of 80.
                Member(Of DevExpress.XtraEditors.TextEdit)(Dialog, "txtAmount").EditValue = "-80"
                Member(Of DevExpress.XtraEditors.MRUEdit)(Dialog, "txtDescription").EditValue = "Gardener"
                ' Category 1 is the seeded EscrowCategories row, which the tracked entry shows as
                ' Maintenance.
                Member(Of DevExpress.XtraEditors.GridLookUpEdit)(Dialog, "grdCategory").EditValue = 1
                Click(Dialog, "btnOK")
            Finally
                Dialog.Dispose()
            End Try

            ClickNav(Job.Main, "navuserchangetracking")
            Dim Tracking As panelUserChangeTracking = GeneralValue("pnlUserChangeTracking")
            ' Both boxes are ticked because the booking change is an Update and the owner-account
            ' entry is an Insert.
            Member(Of DevExpress.XtraEditors.CheckEdit)(Tracking, "ckInserts").Checked = True
            Member(Of DevExpress.XtraEditors.CheckEdit)(Tracking, "ckUpdates").Checked = True
            Dim Tabs As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(Tracking, "tabPages")
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Tracking, "tbBookings")
            ' Load is pressed once for each tab, after that tab is selected.
            Click(Tracking, "btnLoad")
            Dim Booking As DataRowView = Member(Of BindingSource)(Tracking, "BSBookings").List.Cast(Of DataRowView).Single
            Assert.Equal("Update", CStr(Booking("StatusCode")))
            Assert.Equal(100, CInt(Booking("BookingID")))
            Assert.Equal("Ann Guest", CStr(Booking("Name")))
            Assert.Equal(800D, CDec(Booking("BaseRentalAmount")))
            ' The booking's property name comes from property 10, which is seeded as Villa Sol.
            Assert.Equal("Villa Sol", CStr(Booking("MCPropertyName")))
            Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Tracking, "tbOwnerAccounts")
            Click(Tracking, "btnLoad")
            Dim Entry As DataRowView = Member(Of BindingSource)(Tracking, "BSOwnerAccount").List.Cast(Of DataRowView).Single
            Assert.Equal("Insert", CStr(Entry("StatusCode")))
            Assert.Equal("Gardener", CStr(Entry("Description")))
            Assert.Equal(80D, CDec(Entry("Debit")))
            Assert.Equal("Maintenance", CStr(Entry("Category")))
            ' No message box appears at any point in this flow.
            Assert.Empty(Job.Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub WithAuditingOnTheWorksOrderTrackButtonShowsTheOrdersHistory()
        Using Job As New AuditedJob
            ClickNav(Job.Main, "navworksordering")
            Dim Panel As PanelWorksOrders = GeneralValue("pnlMCWorksOrder")
            Dim BSWorksOrders As BindingSource = Member(Of BindingSource)(Panel, "BSWorksOrders")
            ' The mileage is changed on the current works order, and SaveAllSettings is called
            ' before the history is checked. The history is expected to show a single Update
            ' carrying 12.
            BSWorksOrders.Current("WOMileage") = 12D
            Job.Main.SaveAllSettings()
            Dim Track As DevExpress.XtraEditors.DropDownButton = Member(Of DevExpress.XtraEditors.DropDownButton)(Panel, "btnTrackChanges")
            Assert.True(Track.Enabled)
            ' A click on the button's arrow opens the history.
            GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Track, New Object() {New MouseEventArgs(MouseButtons.Left, 1, Track.Width - 4, 4, 0)})
            Dim History As DataTable = Member(Of DevExpress.XtraGrid.GridControl)(Panel, "GridWOTracking").DataSource
            Assert.Equal({"Update"}, History.Rows.Cast(Of DataRow).Select(Function(R) CStr(R("StatusCode"))).ToArray)
            Assert.Equal("Fix the gate", CStr(History.Rows(0)("Description")))
            Assert.Equal(12D, CDec(History.Rows(0)("WOMileage")))
            ' The history popup is hidden so it is not left open when the job is disposed.
            Member(Of DevExpress.XtraBars.PopupControlContainer)(Panel, "popupWOChanges").HidePopup()
        End Using
    End Sub

    <Fact>
    Public Sub TheAutoButtonFillsAKnownAddresssCoordinatesAndExplainsAnUnknownOne()
        Using Job As New AuditedJob
            ClickNav(Job.Main, "navPropertyAddress")
            Dim Panel As PropertyAddress = GeneralValue("grpPropertyLocation")
            ' The seeded address, 1 Beach Road in Sunville, matches the Gazetteer key "1 Beach
            ' Road, Sunville", so the stored co-ordinate strings are filled in.
            Click(Panel, "btnGetXY")
            Assert.Equal("28.3364", Member(Of Control)(Panel, "txtX").Text)
            Assert.Equal("-81.5290", Member(Of Control)(Panel, "txtY").Text)
            Assert.Empty(Job.Boxes.Texts)

            Member(Of Control)(Panel, "txtPropertyAddress1").Text = "9 Nowhere Lane"
            ' An address with no Gazetteer entry gives one message box captioned Co-Ordinates and
            ' leaves the earlier X value in place.
            Click(Panel, "btnGetXY")
            Assert.Equal({"Co-Ordinates"}, Job.Boxes.Captions)
            Assert.StartsWith("The co-ordinates returned could not be determined.", Job.Boxes.Texts.Single)
            Assert.Equal("28.3364", Member(Of Control)(Panel, "txtX").Text)
        End Using
    End Sub

    ''' <summary>
    ''' The company signed in on the main window as its office manager, past its licence check (in
    ''' this process only), with its data seeded; on Dispose signed out and its data file removed.
    ''' </summary>
    Private Class AuditedJob
        Inherits ServiceJob(Of MessageBoxCloser)

        Public ReadOnly Main As frmCylavio

        Public Sub New()
            ' The base class is given a prefix for the data file and the Seed method. Its type
            ' argument supplies the Boxes collector.
            MyBase.New("tracking-test", AddressOf Seed)
            Main = OfficeManagerSignedOn(Boxes.Captions, Boxes.Texts)
            ' Confirms that the auditing flag set in Seed reached the signed-on user.
            Assert.True(CType(GeneralValue("eUser"), CylavioS.SecureUsers).EnableAuditing)
        End Sub

        ''' <summary>
        ''' A management company with auditing on and its office manager (a SecureTrack staff user
        ''' with every right); its owner's property with a stay and a works order; an owner-account
        ''' category; the gazetteer's entry of the property's address.
        ''' </summary>
        Private Shared Sub Seed(ByVal Store As CylavioServer.DataStore)
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                SeedOfficeManager(Store)
                ' Auditing is turned on for user 1, the MCUserID of the seeded property.
                Store.Table("Users").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 1)("EnableAuditing") = True
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"PropertyAddress1", "1 Beach Road"}, {"PropertyCity", "Sunville"},
                    {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", 100}, {"PropertyID", 10}, {"DateFrom", Date.Today.AddDays(10)}, {"DateTo", Date.Today.AddDays(17)}, {"Name", "Ann Guest"},
                    {"BookingCategory", 14}, {"BaseRentalAmount", 700D}, {"TotalCharge", 700D}}))
                Store.Table("WorksOrders").Rows.Add(NewRow(Store, "WorksOrders", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"Name", "Fix the gate"}, {"DateFrom", Date.Today.AddDays(2)}, {"DateTo", Date.Today.AddDays(3)}}))
                ' Values are given by position. ID 1 is what the test sets in grdCategory, and the
                ' tracked entry is expected to show it as Maintenance.
                Store.Table("EscrowCategories").Rows.Add(1, 1, "Maintenance")
                ' Values are given by position: an address key and two co-ordinate strings. The
                ' Auto button is expected to copy the strings into txtX and txtY unchanged.
                Store.Table("Gazetteer").Rows.Add("1 Beach Road, Sunville", "28.3364", "-81.5290")
                Store.Save()
            End SyncLock
        End Sub
    End Class

End Class
