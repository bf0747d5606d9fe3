Imports System.IO
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The Bookings Manager jobs of a management company on one property: its bookings listed, a
''' booking added through Add Booking, and a booking's Total Booking Summary with a changed rent
''' and a recorded guest payment.
''' </summary>
Public Class BookingsTests

    <Fact>
    Public Sub ListsThePropertysBookingsFromTheFirstUpcomingOne()
        Using Job As New BookingsJob
            Dim Panel As PanelBookings = Job.ShowBookings()
            Dim BSBookings As BindingSource = Member(Of BindingSource)(Panel, "BSBookings")
            ' All three, the first upcoming one chosen with its party of two adults and a child.
            Assert.Equal(3, BSBookings.Count)
            Assert.Equal(101, CInt(BSBookings.Current("ID")))
            Assert.Equal("Ben Upcoming", Member(Of Control)(Panel, "txtName").Text)
            Assert.Equal("Guests (2/1)", Member(Of Control)(Panel, "tabGuestList").Text)
            ' Show Cancelled? unticked hides the cancelled booking.
            Dim ShowCancelled As DevExpress.XtraEditors.CheckEdit = Member(Of DevExpress.XtraEditors.CheckEdit)(Panel, "ckShowCancelled")
            ShowCancelled.Checked = False
            Try
                Assert.Equal(2, BSBookings.Count)
                Assert.DoesNotContain(BSBookings.Cast(Of DataRowView), Function(R) CInt(R("ID")) = 102)
            Finally
                ShowCancelled.Checked = True
            End Try
            ' Villa Mar, chosen next in the main window, has fewer bookings: its one booking is listed
            ' and Save All saves.
            Edit(MainForm(), "PL").EditValue = 12
            Click(MainForm(), "btnSaveAll")
            Assert.Equal(110, CInt(BSBookings.Current("ID")))
            Assert.Equal(1, BSBookings.Count)
            ' No message beyond the logon's licence notice.
            Assert.All(Job.Closer.Captions, Sub(Caption) Assert.Equal("MC Version Expired", Caption))
        End Using
    End Sub

    <Fact>
    Public Sub ListsEachBookingsTotalPaidDueAndNightsWithTax()
        Using Job As New BookingsJob
            SyncLock Job.Store.Lock
                Job.Store.Table("Properties").Rows.Add(NewRow(Job.Store, "Properties", New Dictionary(Of String, Object) From {{"ID", 13}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Tax"}}))
                SeedTaxedBookings(Job.Store, 13)
            End SyncLock
            SetGeneral("PropertyID", 13)
            Dim BSBookings As BindingSource = Member(Of BindingSource)(Job.ShowBookings(), "BSBookings")
            ' Total Amt, Amt Paid and Amt Due as each booking's summary gives them with tax and extras; a week each.
            Assert.Equal({"1484.00 0.00 1484.00 7", "690.00 300.00 390.00 7", "460.00 400.00 60.00 7", "460.00 460.00 0.00 7", "650.00 0.00 650.00 7"},
                         BSBookings.Cast(Of DataRowView).Select(Function(R) String.Join(" ", Format(R("TotalIncTax"), "0.00"), Format(R("AmountPaid"), "0.00"), Format(R("AmountDue"), "0.00"), R("Nights"))))
        End Using
    End Sub

    <Fact>
    Public Sub AnAddedBookingIsListedAndItsSummaryOpens()
        Using Job As New BookingsJob
            SyncLock Job.Store.Lock
                ' Villa Sol is quoted from a weekly rate set of 770 with a cleaning fee of 50, Casa Luna
                ' from its nightly rates of 120 (none after a year) with a booking fee of 30.
                Job.Store.Table("Properties").Rows(0)("MCQuoteRateSetID") = 1
                Job.Store.QuoteOptionsOf(10)("ChargeCleaningFee") = True
                Job.Store.QuoteOptionsOf(10)("CleaningFeeDollars") = 50D
                Job.Store.Table("Properties").Rows.Add(NewRow(Job.Store, "Properties", New Dictionary(Of String, Object) From {{"ID", 11}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Casa Luna"}}))
                Job.Store.Table("PropertyRates").Rows.Add(NewRow(Job.Store, "PropertyRates", New Dictionary(Of String, Object) From {
                    {"ID", 2}, {"PropertyID", 11}, {"DateFrom", Date.Today}, {"DateTo", Date.Today.AddYears(1)}, {"NightlyRate", 120D}}))
                Job.Store.QuoteOptionsOf(11)("ChargeBookingFee") = 1
                Job.Store.QuoteOptionsOf(11)("BookingFeeAmount") = 30D
                Job.Store.Table("RateSets").Rows.Add(NewRow(Job.Store, "RateSets", New Dictionary(Of String, Object) From {{"ID", 1}, {"MCUserID", 1}, {"SetName", "Main"}, {"WeeklyDailyMonthly", 0}}))
                Job.Store.Table("RateBands").Rows.Add(NewRow(Job.Store, "RateBands", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"RateSetID", 1}, {"DateFrom", Date.Today}, {"DateTo", Date.Today.AddYears(1)}, {"USRate", 770D}}))
            End SyncLock
            Dim Panel As PanelBookings = Job.ShowBookings()
            Panel.AddBooking()
            Dim Form As AddBooking = Member(Of AddBooking)(Panel, "AddBooking1")
            Dim Arrive As DevExpress.XtraEditors.DateEdit = Member(Of DevExpress.XtraEditors.DateEdit)(Form, "dtArrive")
            Dim Depart As DevExpress.XtraEditors.DateEdit = Member(Of DevExpress.XtraEditors.DateEdit)(Form, "dtDepart")
            ' Dates in the upcoming booking's stay are refused.
            Arrive.EditValue = Date.Today.AddDays(10)
            Depart.EditValue = Date.Today.AddDays(16)
            Member(Of Control)(Form, "txtAddGuestName").Text = "Cara New"
            Click(Form, "btnAddNewBooking")
            Assert.Equal("These dates overlap with an existing booking", Member(Of Control)(Form, "lblAddBookingError").Text)

            Arrive.EditValue = Date.Today.AddDays(17)
            Depart.EditValue = Date.Today.AddDays(24)
            Dim Summary As String = Nothing
            Dim Totals As New List(Of String)
            ' What the Quote panel shows for a week from day 17 at a property.
            Dim Quote = Function(PropertyID As Integer) Format(GeneralValue("VS").WebGetQuotes("sunnymc", "pw-test", 1, Date.Today.AddDays(17), Date.Today.AddDays(24), False, PropertyID, 0, 0, 0, 0, 0).Tables(0).Rows(0)("Currency1I"), "0.00")
            Dim Quotes As String() = {Quote(10), Quote(11)}
            Using Closer As New FormAnswerer(Function(F) TypeOf F Is frmTotalBookingSummary,
                                             Sub(F)
                                                 Summary = F.Text
                                                 Totals.Add(Member(Of Control)(F, "lblGrandTotalIncludingTax").Text)
                                                 F.Close()
                                             End Sub)
                Click(Form, "btnAddNewBooking")
                Dim Booking As DataRow
                SyncLock Job.Store.Lock
                    Booking = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("Name")) = "Cara New")
                End SyncLock
                Assert.Equal(Date.Today.AddDays(17), CDate(Booking("DateFrom")))
                ' Priced as a quote of the stay: a week of its rate set's 770.
                Assert.Equal(770D, CDec(Booking("BaseRentalAmount")))
                Dim BSBookings As BindingSource = Member(Of BindingSource)(Panel, "BSBookings")
                Assert.Equal(4, BSBookings.Count)
                Assert.Equal(CInt(Booking("ID")), CInt(BSBookings.Current("ID")))
                Assert.StartsWith("Booking ID " & CInt(Booking("ID")) & ", Cara New", Summary)

                ' Casa Luna chosen, as the main window reloads the bookings for it.
                SetGeneral("PropertyID", 11)
                Panel.GetBookings(True)
                For Each Stay As Object() In {New Object() {"Cy Nightly", Date.Today.AddDays(17)}, New Object() {"Di Norates", Date.Today.AddYears(1).AddDays(10)}}
                    Panel.AddBooking()
                    Arrive.EditValue = Stay(1)
                    Depart.EditValue = CDate(Stay(1)).AddDays(7)
                    Member(Of Control)(Form, "txtAddGuestName").Text = Stay(0)
                    Click(Form, "btnAddNewBooking")
                Next
            End Using
            ' Each summary shows what a quote of its stay charges: 770 + 50 cleaning and 840 + 30 booking fee.
            Assert.Equal({"820.00", "870.00"}, Quotes)
            Assert.Equal(Quotes, Totals)
            ' No rates a year on: the -3 message, nothing stored.
            Assert.Contains(Job.Closer.Texts, Function(T) T.StartsWith("Booking could not be added because the calculated rate came back as zero."))
            SyncLock Job.Store.Lock
                Assert.DoesNotContain(Job.Store.Table("Bookings").Rows.Cast(Of DataRow), Function(R) CStr(R("Name")) = "Di Norates")
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheSummarySavesAChangedRentAndARecordedPayment()
        Using Job As New BookingsJob
            Job.ShowBookings()
            Dim F As New frmTotalBookingSummary
            Try
                F.BookingID = 101
                F.Show()
                ' 700 rent with 10% tax, nothing paid yet.
                Assert.Equal("770.00", Member(Of Control)(F, "lblGrandTotalIncludingTax").Text)
                Member(Of DevExpress.XtraEditors.BaseEdit)(F, "txtBaseRentalAmount").EditValue = 800D
                Assert.Equal("880.00", Member(Of Control)(F, "lblGrandTotalIncludingTax").Text)

                Dim Tabs As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(F, "tabRates")
                Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(F, "tbGuestPayments")
                Member(Of Control)(F, "txtCurrency1Amount").Text = "300"
                Member(Of Control)(F, "txtPaymentDescription").Text = "Deposit"
                Click(F, "btnAddPayment")
                Assert.Equal("300.00", Member(Of Control)(F, "lblPaidToDate").Text)
                Assert.Equal("580.00", Member(Of Control)(F, "lblBalanceDue").Text)
            Finally
                F.Close()
                F.Dispose()
            End Try
            Assert.True(F.BaseRatesUpdated)
            SyncLock Job.Store.Lock
                Dim Booking As DataRow = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 101)
                Assert.Equal(800D, CDec(Booking("BaseRentalAmount")))
                Dim Payment As DataRow = Job.Store.Table("GuestPayments").Rows.Cast(Of DataRow).Single()
                Assert.Equal(101, CInt(Payment("BookingID")))
                Assert.Equal(300D, CDec(Payment("C1Amount")))
                Assert.Equal("Deposit", CStr(Payment("Description")))
            End SyncLock
            ' No message beyond the logon's licence notice.
            Assert.All(Job.Closer.Captions, Sub(Caption) Assert.Equal("MC Version Expired", Caption))
        End Using
    End Sub

    <Fact>
    Public Sub OverlappingBookingsRaiseTheOverlappingBookingsAlert()
        Using Job As New BookingsJob
            SyncLock Job.Store.Lock
                Job.Store.Table("Bookings").Rows.Add(NewRow(Job.Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", 103}, {"PropertyID", 10}, {"Name", "Cy Overlap"}, {"DateFrom", Date.Today.AddDays(12)}, {"DateTo", Date.Today.AddDays(14)},
                    {"BookingCategory", 14}, {"DateAdded", Date.Today}}))
            End SyncLock
            Job.ShowBookings()
            ' The alert whose caption the main window's click opens the bookings for.
            Dim Alert As Form = Application.OpenForms.Cast(Of Form).Single(Function(F) F.Controls.OfType(Of Label).Any(Function(L) L.Text = "You have overlapping bookings"))
            Assert.Contains("Bookings 101 and 103 overlap", Alert.Controls.OfType(Of Label).Last().Text)
            Alert.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrintsTheAvailabilityCalendar()
        Using Job As New BookingsJob
            Dim Panel As PanelBookings = Job.ShowBookings()
            Edit(Panel, "cmbPrintCalendarYear").EditValue = Date.Today.Year
            Edit(Panel, "cmbPrintCalendarMonth").EditValue = Date.Today.Month
            Assert.Equal("Print Preview - ReportAvailabilityCalendar", PrintPreviews(Sub() Click(Panel, "btnPrintCalendar")).LastOrDefault)
        End Using
    End Sub

    <Fact>
    Public Sub TheSummarysArrivalInformationTabShowsTheBooking()
        Using Job As New BookingsJob
            SyncLock Job.Store.Lock
                Job.Store.Table("Users").Rows(0)("Telephone") = "555 0100"
            End SyncLock
            Dim F As New frmTotalBookingSummary
            Try
                F.BookingID = 101
                F.Show()
                Member(Of DevExpress.XtraTab.XtraTabControl)(F, "tabRates").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(F, "tbArrivalInformation")
                Dim Info As String = Member(Of Control)(F, "txtArrivalInformation").Text
                Assert.Contains("Booking ID: 101", Info)
                Assert.Contains("Guest Name: Ben Upcoming", Info)
                Assert.Contains("Management Company: Sunny Rentals", Info)
                Assert.Contains("Management Company Email: mc@example.com", Info)
                Assert.Contains("Management Company Telephone: 555 0100", Info)
            Finally
                F.Close()
                F.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A management company signed in (past the licence check in this process) with its owner's
    ''' property chosen: a past, an upcoming (with a party of three) and a cancelled booking, a
    ''' nightly rate of 100 and a 10% sales tax; the owner's Villa Mar has one booking.
    ''' </summary>
    Private Class BookingsJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Closer As New MessageBoxCloser
        Private ReadOnly DataFile As String = NewDataFile("bookings-test")
        Private Window As Form

        Public Sub New()
            SignedOut()
            Store = New CylavioServer.DataStore(DataFile)
            Seed()
            StartService(Store)
            SignOnPastLicence("pw-test", "")
            SetGeneral("PropertyID", 10)
        End Sub

        ''' <summary>
        ''' The Bookings Manager panel as the program makes it and as its button opens it.
        ''' </summary>
        Public Function ShowBookings() As PanelBookings
            Dim Panel As New PanelBookings
            SetGeneral("pnlBookings", Panel)
            Window = Host(Panel)
            Panel.GetBookings(True)
            Panel.BindBookings()
            Return Panel
        End Function

        Private Sub Seed()
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"Location", "Kissimmee"},
                    {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 12}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Mar"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", 110}, {"PropertyID", 12}, {"Name", "Mia Mar"}, {"DateFrom", Date.Today.AddDays(30)}, {"DateTo", Date.Today.AddDays(37)}, {"BookingCategory", 14}}))
                Store.Table("TaxRegions").Rows.Add(NewRow(Store, "TaxRegions", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"MCUserID", 1}, {"Location", "Kissimmee"}, {"SalesTaxRate", 10D}}))
                Store.Table("PropertyRates").Rows.Add(NewRow(Store, "PropertyRates", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"DateFrom", Date.Today.AddYears(-1)}, {"DateTo", Date.Today.AddYears(1)}, {"NightlyRate", 100D}}))
                For Each B As Object() In {New Object() {100, "Ann Past", -30, -23, False}, New Object() {101, "Ben Upcoming", 10, 17, False},
                                           New Object() {102, "Dan Cancelled", 5, 9, True}}
                    Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                        {"ID", B(0)}, {"PropertyID", 10}, {"Name", B(1)}, {"DateFrom", Date.Today.AddDays(CInt(B(2)))}, {"DateTo", Date.Today.AddDays(CInt(B(3)))},
                        {"Cancelled", B(4)}, {"BookingCategory", 14}, {"BaseRentalAmount", 700D}, {"TotalCharge", 700D}, {"DateAdded", Date.Today.AddDays(-40)}}))
                Next
                For Each G As String() In {New String() {"Ben Upcoming", ""}, New String() {"Bea Upcoming", ""}, New String() {"Bo Upcoming", "7"}}
                    Store.Table("PartyMembers").Rows.Add(NewRow(Store, "PartyMembers", New Dictionary(Of String, Object) From {
                        {"ID", Store.NewID(Store.Table("PartyMembers"))}, {"PropertyID", 10}, {"BookingID", 101}, {"GuestName", G(0)}, {"GuestAge", G(1)}}))
                Next
                Store.Save()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Window IsNot Nothing Then Window.Dispose()
            SetGeneral("pnlBookings", Nothing)
            SignedOut()
            Closer.Dispose()
            File.Delete(DataFile)
        End Sub
    End Class

End Class
