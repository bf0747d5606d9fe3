Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' A management company's quotes and booking summaries: a quote taken from a property's rate set
''' and quote settings, saved for a guest, listed among the saved quotes and deleted; a booking's
''' Total Booking Summary with its charges and payments, a cart extra added; and a booking moved to
''' another property from the Bookings Manager.
''' </summary>
Public Class QuoteSummaryTests

    <Fact>
    Public Sub AQuoteTakenFromThePropertysRatesIsSavedListedAndDeleted()
        Using Job As New QuoteJob
            Dim Main As frmCylavio = MainForm()
            GetType(PanelAccount).Assembly.GetType("PelveNex.General").GetMethod("CreateQuotesControls").Invoke(Nothing, Nothing)
            Main.ShowGetQuote()
            Dim Quoter As QuotePanel = GeneralValue("pnlQuoter")
            ' All properties, the chosen one focused.
            Member(Of DevExpress.XtraEditors.RadioGroup)(Quoter, "radQuoteProperties").EditValue = 0
            Member(Of DevExpress.XtraEditors.BaseEdit)(Quoter, "cmbBedrooms").EditValue = 0
            Member(Of DevExpress.XtraEditors.BaseEdit)(Quoter, "cmbSleeps").EditValue = 0
            Member(Of DevExpress.XtraEditors.CheckEdit)(Quoter, "chkPoolHeat").Checked = False
            Member(Of DevExpress.XtraEditors.DateEdit)(Quoter, "dtArrive").EditValue = Date.Today.AddDays(30)
            Member(Of DevExpress.XtraEditors.DateEdit)(Quoter, "dtDepart").EditValue = Date.Today.AddDays(37)
            Click(Quoter, "btnQuote")

            ' Seven nights of the weekly 700 band, the 50 cleaning fee, the mandatory 20 damage
            ' waiver and 10% sales tax on the rent only.
            Dim Quotes As BindingSource = Member(Of BindingSource)(Quoter, "BSPropertyQuotes")
            Assert.Equal(10, CInt(Quotes.Current("PropertyID")))
            Assert.Equal(840D, CDec(Quotes.Current("Currency1I")))
            Assert.True(CBool(Quotes.Current("Availability")))
            Assert.True(Member(Of Control)(Quoter, "pnlAddAsBooking").Enabled)
            ' The other property has no rates on these dates.
            Assert.False(Quotes.Cast(Of DataRowView).Single(Function(R) CInt(R("PropertyID")) = 11)("Availability"))

            Member(Of Control)(Quoter, "txtQuoteGuestName").Text = "Gina Guest"
            Member(Of Control)(Quoter, "txtQuoteEmail").Text = "gina@example.com"
            Click(Quoter, "btnSaveQuote")
            Dim QuoteID As Integer
            SyncLock Job.Store.Lock
                Dim Saved As DataRow = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("Name")) = "Gina Guest")
                QuoteID = CInt(Saved("ID"))
                Assert.True(CBool(Saved("IsQuote")))
                Assert.Equal(Date.Today.AddDays(30), CDate(Saved("DateFrom")))
                Assert.Equal(700D, CDec(Saved("BaseRentalAmount")))
                Assert.Equal(50D, CDec(Saved("BaseCleaningFeeAmount")))
                Assert.Equal("Damage waiver", CStr(Job.Store.Table("BookingExtras").Rows.Cast(Of DataRow).Single(Function(E) CInt(E("BookingID")) = QuoteID)("ItemDescription")))
            End SyncLock
            Assert.Contains(Job.Answers.Texts, Function(T) T.StartsWith("This quote has been saved with reference: " & QuoteID))

            ' View Saved Quotes: the new quote at its quoted total, the quote whose arrival has
            ' passed among the archived ones; a quote type added; the new quote deleted.
            Main.ShowSavedQuotes(True)
            Dim Panel As PanelSavedQuotes = GeneralValue("pnlSavedQuotes")
            Dim Listed As BindingSource = Member(Of BindingSource)(Panel, "BSQuotes")
            Assert.Equal({QuoteID, 200}, Listed.Cast(Of DataRowView).Select(Function(R) CInt(R("ID"))).ToArray)
            Assert.Equal(QuoteID, CInt(Listed.Current("ID")))
            Assert.Equal(840D, CDec(Listed.Current("TotalPriceCurrency1")))
            Assert.Equal({199}, Member(Of BindingSource)(Panel, "BSSavedQuotes").Cast(Of DataRowView).Select(Function(R) CInt(R("ID"))).ToArray)
            Member(Of Control)(Panel, "txtNewQuoteType").Text = "Phone enquiry"
            Click(Panel, "btnConfirmAddQuoteType")
            Assert.Equal({"Phone enquiry"}, Member(Of BindingSource)(Panel, "BSQuoteTypes").Cast(Of DataRowView).Select(Function(R) CStr(R("QuoteType"))).ToArray)

            Job.Answers.Yes = True
            Click(Panel, "btnDelete")
            Assert.Equal({200}, Listed.Cast(Of DataRowView).Select(Function(R) CInt(R("ID"))).ToArray)
            SyncLock Job.Store.Lock
                Assert.DoesNotContain(Job.Store.Table("Bookings").Rows.Cast(Of DataRow), Function(R) CInt(R("ID")) = QuoteID)
                Assert.DoesNotContain(Job.Store.Table("BookingExtras").Rows.Cast(Of DataRow), Function(R) CInt(R("BookingID")) = QuoteID)
            End SyncLock
            Assert.Contains("Are you sure you would like to delete the selected Quote?", Job.Answers.Texts)

            ' A quote no property fits: nothing is left to be saved as a booking.
            Member(Of DevExpress.XtraEditors.BaseEdit)(Quoter, "cmbBedrooms").EditValue = 99
            Click(Quoter, "btnQuote")
            Member(Of DevExpress.XtraEditors.BaseEdit)(Quoter, "cmbBedrooms").EditValue = 0
            Assert.Equal(0, Quotes.Count)
            Assert.False(Member(Of Control)(Quoter, "pnlAddAsBooking").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheSummaryShowsABookingsChargesAndPaymentsAndAddsACartExtra()
        Using Job As New QuoteJob
            ' Only what the summary shows counts, not the logon's notices.
            Job.Answers.Texts.Clear()
            Dim F As New frmTotalBookingSummary
            Try
                F.BookingID = 101
                F.Show()
                ' 700 rent with 10% tax, 300 paid.
                Assert.Equal("770.00", Member(Of Control)(F, "lblGrandTotalIncludingTax").Text)
                Dim Tabs As DevExpress.XtraTab.XtraTabControl = Member(Of DevExpress.XtraTab.XtraTabControl)(F, "tabRates")
                Tabs.SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(F, "tbGuestPayments")
                Assert.Equal("300.00", Member(Of Control)(F, "lblPaidToDate").Text)
                Assert.Equal("470.00", Member(Of Control)(F, "lblBalanceDue").Text)

                ' The cart's early check-in (40, taxed) from the Add menu.
                Click(F, "btnAddExtra")
                Dim Menu As DevExpress.XtraBars.PopupMenu = Member(Of DevExpress.XtraBars.PopupMenu)(F, "PopupMenuBookedItems")
                Assert.Equal({"Damage waiver", "Early check-in"}, Menu.ItemLinks.Select(Function(I) I.Caption).OrderBy(Function(C) C).ToArray)
                Menu.ItemLinks.Single(Function(I) I.Caption = "Early check-in").PerformClick()
                Menu.HidePopup()
                Assert.Equal("814.00", Member(Of Control)(F, "lblGrandTotalIncludingTax").Text)
                Dim Extras As BindingSource = CType(Member(Of DevExpress.XtraGrid.GridControl)(F, "GridControlExtras").DataSource, BindingSource)
                Assert.Equal("Early check-in", CStr(Extras.Current("ItemDescription")))
                Assert.Equal(44D, CDec(Extras.Current("TotalIncTax")))
            Finally
                F.Close()
                F.Dispose()
            End Try
            Assert.True(F.BaseRatesUpdated)
            SyncLock Job.Store.Lock
                Dim Extra As DataRow = Job.Store.Table("BookingExtras").Rows.Cast(Of DataRow).Single(Function(E) CInt(E("BookingID")) = 101)
                Assert.Equal(40D, CDec(Extra("TotalPrice")))
                Assert.Equal(2, CInt(Extra("QuoteAdditionID")))
            End SyncLock
            Assert.DoesNotContain(Job.Answers.Texts, Function(T) T.StartsWith("Error"))
        End Using
    End Sub

    <Fact>
    Public Sub TheSummaryOfABookingInATaxExemptCategoryChargesNoTax()
        Using Job As New QuoteJob
            SeedTaxedBookings(Job.Store, 11)
            SyncLock Job.Store.Lock
                Job.Store.Table("BookingExtras").Rows.Add(NewRow(Job.Store, "BookingExtras", New Dictionary(Of String, Object) From {
                    {"ID", Job.Store.NewID(Job.Store.Table("BookingExtras"))}, {"BookingID", 304}, {"ItemDescription", "Beach cart"}, {"Qty", 1}, {"TotalPrice", 80D}}))
            End SyncLock
            ' Before tax, tax, total and balance: 304's rent 600, cleaning 50 and an extra of 80 from
            ' no cart item untaxed; 300 as the seed says.
            For Each Expected As String() In {New String() {"304", "730.00", "0.00", "730.00", "730.00"}, New String() {"300", "1300.00", "184.00", "1484.00", "1484.00"}}
                Dim F As New frmTotalBookingSummary
                Try
                    F.BookingID = CInt(Expected(0))
                    F.Show()
                    Member(Of DevExpress.XtraTab.XtraTabControl)(F, "tabRates").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(F, "tbGuestPayments")
                    Assert.Equal(Expected, {Expected(0)}.Concat({"lblGrandTotalExcludingTax", "lblGrandTotalTax", "lblGrandTotalIncludingTax", "lblBalanceDue"}.Select(Function(L) Member(Of Control)(F, L).Text)).ToArray)
                Finally
                    F.Close()
                    F.Dispose()
                End Try
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ALiveCardPaymentFromTheSummaryChargesTheAmountTyped()
        Using Job As New QuoteJob
            SyncLock Job.Store.Lock
                Job.Store.Table("MCCreditCards").Rows.Add(NewRow(Job.Store, "MCCreditCards", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"MCUserID", 1}, {"CardType", "Visa"}, {"Percentage", 0D}}))
                Job.Store.Table("MerchantAccounts").Rows.Add(NewRow(Job.Store, "MerchantAccounts", New Dictionary(Of String, Object) From {
                    {"MCUserID", 1}, {"PEMFile", "sunny.pem"}, {"GatewayApproves", True}}))
                Job.Store.Save()
            End SyncLock
            Dim Failure As Exception = Nothing
            Dim F As New frmTotalBookingSummary
            Try
                F.BookingID = 101
                F.Show()
                Using Card As New FormAnswerer(Function(P) TypeOf P Is frmLiveCCPayment,
                                               Sub(P)
                                                   Try
                                                       Member(Of Control)(P, "txtCardNumber").Text = "4111111111111111"
                                                       Member(Of Control)(P, "txtNameOnCard").Text = "B Upcoming"
                                                       Member(Of Control)(P, "txtAmount").Text = "1,250.00"
                                                       Click(P, "btnTakePayment")
                                                   Catch ex As Exception
                                                       Failure = ex
                                                   End Try
                                                   P.Close()
                                               End Sub)
                    Click(F, "btnTakeLiveCardPayment")
                End Using
            Finally
                F.Close()
                F.Dispose()
            End Try
            Assert.Null(Failure)
            SyncLock Job.Store.Lock
                Assert.Equal(1250D, CDec(Job.Store.Table("CCPayments").Rows.Cast(Of DataRow).Single()("Amount")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub AQuoteIsBookedFromItsSummaryAndShownInTheBookingsManager()
        Using Job As New QuoteJob
            Job.Answers.Yes = True
            Dim F As New frmTotalBookingSummary
            Try
                F.BookingID = 200
                F.Show()
                Assert.True(Member(Of Control)(F, "btnConvertQuoteToBooking").Visible)
                Click(F, "btnConvertQuoteToBooking")
                Assert.True(F.IsDisposed OrElse Not F.Visible)
            Finally
                F.Dispose()
            End Try
            Assert.Contains("This will convert the selected quote to a booking. Would you like to proceed?", Job.Answers.Texts)
            SyncLock Job.Store.Lock
                Dim Booked As DataRow = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 200)
                Assert.False(CBool(Booked("IsQuote")))
                ' Its balance falls due the property's default eight weeks before arrival.
                Assert.Equal(Date.Today.AddDays(40 - 56), CDate(Booked("BalanceDueDate")))
            End SyncLock
            ' The Bookings Manager opens on the new booking.
            Dim Bookings As PanelBookings = GeneralValue("pnlBookings")
            Assert.Equal(200, CInt(Member(Of BindingSource)(Bookings, "BSBookings").Current("ID")))
        End Using
    End Sub

    <Fact>
    Public Sub AQuoteIsEmailedWithTheDefaultQuoteTemplate()
        Using Job As New QuoteJob
            SyncLock Job.Store.Lock
                For Each T As Object() In {New Object() {1, "Autumn offer", False}, New Object() {2, "Standard quote", True}}
                    Job.Store.Table("EmailTemplates").Rows.Add(NewRow(Job.Store, "EmailTemplates", New Dictionary(Of String, Object) From {
                        {"ID", T(0)}, {"MCUserID", 1}, {"TemplateCategory", 7}, {"TemplateName", T(1)}, {"Subject", T(1) & " for you"}, {"IsDefault", T(2)}}))
                Next
                Job.Store.Save()
            End SyncLock
            Job.Answers.Texts.Clear()
            Dim F As New frmTotalBookingSummary
            Try
                F.BookingID = 200
                F.Show()
                ' The Email drop-down lists the quote templates with the default one chosen.
                Member(Of DevExpress.XtraBars.PopupControlContainer)(F, "popupEmailQuote").ShowPopup(Drawing.Point.Empty)
                Assert.Equal(2, CInt(Edit(F, "gleQuoteTemplate").EditValue))
                Member(Of Control)(F, "txtEmailAddressQuote").Text = "quinn@example.com"
                Click(F, "btnAcceptEmailQuote")
            Finally
                F.Close()
                F.Dispose()
            End Try
            Assert.Equal({"Quote sent by email"}, Job.Answers.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal("Standard quote for you", CStr(Job.Store.Table("Emails").Rows.Cast(Of DataRow).Single(Function(E) CStr(E("ToAddress")) = "quinn@example.com")("Subject")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ABookingIsMovedToAnotherPropertyFromTheBookingsManager()
        Using Job As New QuoteJob
            Dim Panel As New PanelBookings
            SetGeneral("pnlBookings", Panel)
            Using Window As Form = Host(Panel)
                Panel.GetBookings(True)
                Panel.BindBookings()
                Dim Choices As String() = Nothing
                Job.Answers.Yes = True
                Using Mover As New FormAnswerer(Function(Form) TypeOf Form Is frmMoveBooking,
                                                Sub(Form)
                                                    Dim List As DevExpress.XtraEditors.GridLookUpEdit = Member(Of DevExpress.XtraEditors.GridLookUpEdit)(Form, "gleNewPropertyID")
                                                    Choices = CType(List.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(R) CStr(R("PropertyName"))).ToArray
                                                    List.EditValue = 11
                                                    Click(Form, "btnMove")
                                                End Sub)
                    Panel.MoveBooking()
                End Using
                ' Both properties are free on the booking's dates.
                Assert.Equal({"Villa Mar", "Villa Sol"}, Choices)
                Assert.Contains(Job.Answers.Texts, Function(T) T.Contains("Move to property Villa Mar"))
                SyncLock Job.Store.Lock
                    Dim Moved As DataRow = Job.Store.Table("Bookings").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 101)
                    Assert.Equal(11, CInt(Moved("PropertyID")))
                    Assert.Equal(Date.Today.AddDays(10), CDate(Moved("DateFrom")))
                End SyncLock
                ' Villa Sol's list no longer holds it.
                Assert.DoesNotContain(Member(Of BindingSource)(Panel, "BSBookings").Cast(Of DataRowView), Function(R) CInt(R("ID")) = 101)
            End Using
            SetGeneral("pnlBookings", Nothing)
        End Using
    End Sub

    ''' <summary>
    ''' Answers the program's message boxes, OK or No unless Yes is set, and keeps their texts.
    ''' </summary>
    Private NotInheritable Class MessageBoxAnswerer
        Implements IDisposable

        Public ReadOnly Texts As New List(Of String)
        Public Yes As Boolean
        Private ReadOnly Ticker As New Timer With {.Interval = 200}

        Public Sub New()
            AddHandler Ticker.Tick, Sub()
                                        For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(M) M.GetType().Name = "MessageBoxForm").ToList
                                            Dim Text As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                            Texts.Add(If(Text Is Nothing, "", CStr(Text.GetValue(F))))
                                            F.DialogResult = If(Yes, DialogResult.Yes, DialogResult.No)
                                        Next
                                    End Sub
            Ticker.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Ticker.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' A management company signed in (past the licence check in this process) with its owner's
    ''' Villa Sol chosen: quoted from a weekly rate set of 700, a 50 cleaning fee and 10% sales tax on
    ''' the rent; the company's cart offers a mandatory damage waiver (20) and an early check-in (40,
    ''' taxed). Villa Sol has a booking (101) in ten days with 300 paid, and two quotes: one for a stay
    ''' in forty days (200), one for a stay already past (199); Villa Mar has no rates.
    ''' </summary>
    Private NotInheritable Class QuoteJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Answers As New MessageBoxAnswerer
        Private ReadOnly DataFile As String = NewDataFile("quotesummary-test")

        Public Sub New()
            SignedOut()
            Store = New CylavioServer.DataStore(DataFile)
            Seed()
            StartService(Store)
            SignOnPastLicence("pw-test", "")
            SetGeneral("PropertyID", 10)
        End Sub

        Private Sub Add(ByVal TableName As String, ByVal Values As Dictionary(Of String, Object))
            Store.Table(TableName).Rows.Add(NewRow(Store, TableName, Values))
        End Sub

        Private Sub Seed()
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                For Each P As Object() In {New Object() {10, "Villa Sol", 1}, New Object() {11, "Villa Mar", 0}}
                    Add("Properties", New Dictionary(Of String, Object) From {
                        {"ID", P(0)}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", P(1)}, {"Location", "Kissimmee"}, {"Bedrooms", 3}, {"Sleeps", 6},
                        {"MCQuoteRateSetID", P(2)}, {"DatePropertyAdded", Date.Today.AddYears(-1)}})
                Next
                Add("TaxRegions", New Dictionary(Of String, Object) From {{"ID", 1}, {"MCUserID", 1}, {"Location", "Kissimmee"}, {"SalesTaxRate", 10D}})
                Add("RateSets", New Dictionary(Of String, Object) From {{"ID", 1}, {"MCUserID", 1}, {"SetName", "Main"}, {"WeeklyDailyMonthly", 0}})
                Add("RateBands", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"RateSetID", 1}, {"DateFrom", Date.Today}, {"DateTo", Date.Today.AddYears(1)}, {"USRate", 700D}, {"MinNightsStay", 3}})
                Add("QuoteOptions", New Dictionary(Of String, Object) From {
                    {"PropertyID", 10}, {"ChargeCleaningFee", True}, {"CleaningFeeDollars", 50D}, {"ChargeTax1OnRental", True}})
                Add("QuoteAdditions", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"MCUserID", 1}, {"ItemCode", "DW"}, {"ItemDescription", "Damage waiver"}, {"FlatFee", True}, {"FlatFeeAmountMC", 20D},
                    {"Mandatory", True}, {"ApplyToAllProperties", True}})
                Add("QuoteAdditions", New Dictionary(Of String, Object) From {
                    {"ID", 2}, {"MCUserID", 1}, {"ItemCode", "EC"}, {"ItemDescription", "Early check-in"}, {"FlatFee", True}, {"FlatFeeAmountMC", 40D},
                    {"ChargeTax1", True}, {"ApplyToAllProperties", True}})
                For Each B As Object() In {New Object() {101, "Ben Upcoming", 10, 17, False}, New Object() {199, "Paula Past", -20, -13, True},
                                           New Object() {200, "Quinn Quote", 40, 47, True}}
                    Add("Bookings", New Dictionary(Of String, Object) From {
                        {"ID", B(0)}, {"PropertyID", 10}, {"Name", B(1)}, {"DateFrom", Date.Today.AddDays(CInt(B(2)))}, {"DateTo", Date.Today.AddDays(CInt(B(3)))},
                        {"IsQuote", B(4)}, {"BookingCategory", 14}, {"BaseRentalAmount", 700D}, {"TotalCharge", 700D}, {"DateAdded", Date.Today.AddDays(-30)}})
                Next
                Add("GuestPayments", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"BookingID", 101}, {"PaymentReceivedDate", Date.Today.AddDays(-5)}, {"Description", "Deposit"}, {"C1Amount", 300D}})
                Store.Save()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            SignedOut()
            Answers.Dispose()
            File.Delete(DataFile)
        End Sub
    End Class

End Class
