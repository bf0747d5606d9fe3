Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The Reporting section's jobs: standard reports picked on the panel and viewed in their print
''' preview (arrivals, owner account balances, occupancy of the selected property, full payment
''' details, payments due and commissions), and a new custom report added through Add.
''' </summary>
Public Class ReportsTests

    <Fact>
    Public Sub TheArrivalsReportShowsTheWeeksArrivals()
        Using Job As New ReportJob
            Dim Panel As PanelCustomReports = Job.ShowReports()
            Click(Member(Of Control)(Panel, "ReportControl_ArrivalsProperty1"), "btnView")
            Dim Text As String = Job.SinglePreview("ArrivalsProperty")
            Assert.Contains("Sunny Rentals", Text)
            Assert.Contains("Arrivals from " & Format(Date.Today, "MMM dd, yyyy") & " to " & Format(Date.Today.AddDays(7), "MMM dd, yyyy"), Text)
            Assert.Contains("Ann Guest", Text)
            Assert.Contains("Ben Guest", Text)
            Assert.DoesNotContain("Cat Later", Text)
            Assert.True(Text.IndexOf("Villa Mar") < Text.IndexOf("Villa Sol"))
            Assert.Empty(Job.Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub TheArrivalsReportOfALaterStartDayShowsThatDaysArrivals()
        Using Job As New ReportJob
            Dim Panel As PanelCustomReports = Job.ShowReports()
            ' The start day picked past the shown end day: the end day follows it.
            Dim Arrivals As Control = Member(Of Control)(Panel, "ReportControl_ArrivalsProperty1")
            Edit(Arrivals, "dteStartDate").EditValue = Date.Today.AddDays(30)
            Click(Arrivals, "btnView")
            Dim Text As String = Job.SinglePreview("ArrivalsProperty")
            Assert.Contains("Arrivals from " & Format(Date.Today.AddDays(30), "MMM dd, yyyy") & " to " & Format(Date.Today.AddDays(30), "MMM dd, yyyy"), Text)
            Assert.Contains("Cat Later", Text)
            Assert.DoesNotContain("Ann Guest", Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheOwnerAccountBalancesReportShowsEachPropertysBalance()
        Using Job As New ReportJob
            Dim Panel As PanelCustomReports = Job.ShowReports()
            Click(Member(Of Control)(Panel, "ReportControl_OwnerAccountBalances1"), "btnView")
            Dim Lines As String() = Job.SinglePreview("OwnerAccountBalancesReport").Split({vbCrLf}, StringSplitOptions.None)
            Assert.Contains("Owner Account Balances as of " & Format(Date.Today, "MMM dd, yyyy"), Lines)
            Dim Mar As Integer = Array.FindIndex(Lines, Function(L) L.StartsWith("Villa Mar" & vbTab))
            Dim Sol As Integer = Array.FindIndex(Lines, Function(L) L.StartsWith("Villa Sol" & vbTab))
            Assert.True(Mar >= 0 AndAlso Sol > Mar)
            Assert.Equal("Villa Mar" & vbTab & "Olga Owner" & vbTab & "300.00" & vbTab & "0.00", Lines(Mar))
            Assert.Equal("Villa Sol" & vbTab & "Olga Owner" & vbTab & "950.00" & vbTab & "500.00", Lines(Sol))
            Assert.Empty(Job.Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub TheOccupancyReportOfTheSelectedPropertyCountsItsNights()
        Using Job As New ReportJob
            Dim Panel As PanelCustomReports = Job.ShowReports()
            Dim Occupancy As Report_Occupancy = Member(Of Report_Occupancy)(Panel, "Report_Occupancy1")
            Occupancy.StartDate = Date.Today
            Occupancy.EndDate = Date.Today.AddDays(10)
            Member(Of DevExpress.XtraEditors.CheckEdit)(Occupancy, "ckSelectedPropertyOnly").Checked = True
            Click(Occupancy, "btnView")
            Dim Text As String = Job.SinglePreview("OccupancyReport")
            Assert.Contains("(10 available nights)", Text)
            ' Ann's seven nights of the ten at Villa Sol; Cat arrives after the period.
            Assert.Contains("Villa Sol" & vbTab & "1" & vbTab & "7" & vbTab & "70.0", Text)
            Assert.DoesNotContain("Villa Mar", Text)
            Assert.Empty(Job.Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub TheFullPaymentDetailsReportShowsEachPaymentWithItsMethod()
        Using Job As New ReportJob
            SyncLock Job.Store.Lock
                Job.Store.Table("GuestPayments").Rows.Add(NewRow(Job.Store, "GuestPayments", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"BookingID", 100}, {"PaymentReceivedDate", Date.Today.AddDays(-3)}, {"Description", "Deposit"}, {"C1Amount", 250D}, {"PaymentMethod", "Check"}}))
            End SyncLock
            Dim Panel As PanelCustomReports = Job.ShowReports()
            Click(Member(Of Control)(Panel, "ReportFullPaymentDetails1"), "btnView")
            Dim Text As String = Job.SinglePreview("FullPaymentDetailsReport")
            Assert.Contains("Ann Guest", Text)
            Assert.Contains("Deposit", Text)
            Assert.Contains("Check", Text)
            Assert.Empty(Job.Closer.Captions)
        End Using
    End Sub

    ''' <summary>
    ''' Payments Due, Commissions (only where full payment has been received) and the agent-owes
    ''' report (shown to Cylavio administrators) charge each booking of SeedTaxedBookings its total
    ''' with tax: Cy PreTax, who paid his 400 before tax, still owes 60; Di Full owes nothing.
    ''' </summary>
    <Fact>
    Public Sub PaymentReportsChargeAndDueTheTotalWithTax()
        Using Job As New ReportJob
            SeedTaxedBookings(Job.Store, 10)
            Dim Panel As PanelCustomReports = Job.ShowReports()
            Dim Due As Control = Member(Of Control)(Panel, "ReportControl_PaymentsDue1")
            Member(Of DevExpress.XtraEditors.CheckEdit)(Due, "ckIncludeBookingsWithNoPayment").Checked = True
            Click(Due, "btnView")
            Dim Lines As String() = Job.SinglePreview("PaymentsDue").Split({vbCrLf}, StringSplitOptions.None)
            For Each Booking As String() In {({"Ava Every", "1,484.00", "0.00", "1,484.00"}), ({"Ben Part", "690.00", "300.00", "390.00"}), ({"Cy PreTax", "460.00", "400.00", "60.00"}), ({"Ed Exempt", "650.00", "0.00", "650.00"})}
                Assert.Single(Lines, Function(L) L.StartsWith("Villa Sol" & vbTab & Booking(0) & vbTab) AndAlso L.EndsWith(vbTab & String.Join(vbTab, Booking.Skip(1))))
            Next
            Assert.DoesNotContain(Lines, Function(L) L.Contains("Di Full"))
            Job.Previews.Clear()
            Dim Commissions As StandardReport = Member(Of StandardReport)(Panel, "CommissionReport1")
            Dim AgentOwes As StandardReport = Member(Of StandardReport)(Panel, "RepRalletraAgentOweRalletra1")
            For Each Report As StandardReport In {Commissions, AgentOwes}
                Report.StartDate = Date.Today
                Report.EndDate = Date.Today.AddDays(70)
            Next
            Member(Of DevExpress.XtraEditors.CheckEdit)(Commissions, "ckOnlyWherePaymentReceived").Checked = True
            Click(Commissions, "btnView")
            Dim Text As String = Job.SinglePreview("repCommissionReport")
            Assert.Contains("Di Full", Text)
            Assert.DoesNotContain("Cy PreTax", Text)
            Job.Previews.Clear()
            Click(AgentOwes, "btnView")
            Lines = Job.SinglePreview("reportRalletraAgentOweRalletra").Split({vbCrLf}, StringSplitOptions.None)
            Assert.Single(Lines, Function(L) L.Contains("Cy PreTax") AndAlso L.EndsWith(vbTab & "60.00"))
            Assert.DoesNotContain(Lines, Function(L) L.Contains("Di Full"))
            Assert.Empty(Job.Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub AddingACustomReportSavesItsLayoutInTheReportsFolder()
        Using Job As New ReportJob
            Dim Panel As PanelCustomReports = Job.ShowReports()
            Dim Dialogs As New List(Of String)
            Using Adder As New FormAnswerer(Function(F) TypeOf F Is frmAddCopyRenameReport,
                                            Sub(F)
                                                Dialogs.Add(F.Text)
                                                ' A blank name is refused; then the name is given.
                                                Click(F, "btnOK")
                                                Member(Of Control)(F, "txtTopPanelReportName").Text = "Rent roll "
                                                Click(F, "btnOK")
                                            End Sub)
                Click(Panel, "btnNewReport")
            End Using
            Assert.Equal({"Add New Report"}, Dialogs.ToArray)
            Assert.Contains("You must enter the name of the report to create", Job.Closer.Texts)
            Dim Layout As String = Path.Combine(Job.ReportsDirectory, "Rent roll.repx")
            Assert.True(File.Exists(Layout))
            Dim Report As New CustomReport
            Report.LoadLayout(Layout)
            Assert.Equal("Properties", Report.DataMember)
            Dim List As DevExpress.XtraEditors.ListBoxControl = Member(Of DevExpress.XtraEditors.ListBoxControl)(Panel, "lstReports")
            Assert.Equal({"Rent roll"}, List.Items.Cast(Of Object).Select(Function(I) CStr(I)).ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' A company signed in past its licence check, with two properties of its owner, bookings
    ''' arriving this week and later, owner-account entries, and a reports folder of its own; the
    ''' print previews the reports open are read and closed.
    ''' </summary>
    Private Class ReportJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Closer As New MessageBoxCloser
        Public ReadOnly ReportsDirectory As String = Path.Combine(Path.GetTempPath(), "reports-test-" & Guid.NewGuid().ToString("N"))
        ' Each preview's title and its pages' text.
        Public ReadOnly Previews As New List(Of KeyValuePair(Of String, String))
        Private ReadOnly Previewer As FormAnswerer
        Private ReadOnly DataFile As String = NewDataFile("reports-test")
        Private ReadOnly KeptReportsFolder As String = CStr(GeneralValue("ReportsFolder"))

        Public Sub New()
            SignedOut()
            Store = New CylavioServer.DataStore(DataFile)
            Seed()
            StartService(Store)
            SignOnPastLicence("pw-test", "")
            SetGeneral("PropertyID", 10)
            ' The licence warning of the logon is not the reports' concern.
            Closer.Captions.Clear()
            Closer.Texts.Clear()
            Directory.CreateDirectory(ReportsDirectory)
            SetGeneral("ReportsFolder", ReportsDirectory & Path.DirectorySeparatorChar)
            Previewer = New FormAnswerer(Function(F) F.Text.StartsWith("Print Preview"),
                                         Sub(F)
                                             Try
                                                 Previews.Add(New KeyValuePair(Of String, String)(F.Text, PagesText(F)))
                                             Finally
                                                 F.Close()
                                             End Try
                                         End Sub)
        End Sub

        ''' <summary>
        ''' The Reporting section as its nav link opens it.
        ''' </summary>
        Public Function ShowReports() As PanelCustomReports
            MainForm().ShowCustomReports()
            Application.DoEvents()
            Return GeneralValue("pnlCustomReports")
        End Function

        ''' <summary>
        ''' The text of the one preview shown, which must be of the named report.
        ''' </summary>
        Public Function SinglePreview(ByVal ReportName As String) As String
            Assert.Single(Previews)
            Assert.Equal("Print Preview - " & ReportName, Previews(0).Key)
            Return Previews(0).Value
        End Function

        ''' <summary>
        ''' The text of the pages a preview window shows: the pages its Print button prints.
        ''' </summary>
        Private Shared Function PagesText(ByVal Preview As Form) As String
            Dim Print As ToolStripItem = Preview.Controls.OfType(Of ToolStrip).Single.Items.Cast(Of ToolStripItem).Single(Function(I) I.Text = "Print")
            Dim Events As System.ComponentModel.EventHandlerList = GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Print)
            Dim Key As Object = GetType(ToolStripItem).GetFields(BindingFlags.Static Or BindingFlags.NonPublic).Single(Function(F) F.Name = "ClickEvent" OrElse F.Name = "EventClick").GetValue(Nothing)
            Dim Handler As [Delegate] = Events(Key)
            Dim Pages As IEnumerable(Of DevExpress.XtraPrinting.Page) = Handler.Target.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).
                Select(Function(F) F.GetValue(Handler.Target)).OfType(Of IEnumerable(Of DevExpress.XtraPrinting.Page)).Single
            Return String.Join(vbCrLf, Pages.Select(Function(P) P.GetText()))
        End Function

        Private Sub Seed()
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"MinOwnerAccountBalance", 500D},
                    {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 11}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Mar"}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                For Each B As Object() In {New Object() {100, 10, 2, 9, "Ann Guest"}, New Object() {101, 11, 4, 6, "Ben Guest"}, New Object() {102, 10, 30, 35, "Cat Later"}}
                    Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                        {"ID", B(0)}, {"PropertyID", B(1)}, {"DateFrom", Date.Today.AddDays(B(2))}, {"DateTo", Date.Today.AddDays(B(3))},
                        {"Name", B(4)}, {"NumAdults", 2}, {"DateAdded", Date.Today.AddDays(-20)}}))
                Next
                Store.Table("EscrowCategories").Rows.Add(1, 1, "Rental income")
                For Each E As Object() In {New Object() {1, 10, 1000D, 0D}, New Object() {2, 10, 0D, 50D}, New Object() {3, 11, 300D, 0D}}
                    Store.Table("EscrowTransactions").Rows.Add(NewRow(Store, "EscrowTransactions", New Dictionary(Of String, Object) From {
                        {"ID", E(0)}, {"PropertyID", E(1)}, {"StatementDate", Date.Today.AddDays(-5)}, {"Category", 1}, {"Description", "Entry " & CStr(E(0))},
                        {"Credit", E(2)}, {"Debit", E(3)}}))
                Next
                Store.Save()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Previewer.Dispose()
            Dim Panel As Control = GeneralValue("pnlCustomReports")
            SetGeneral("pnlCustomReports", Nothing)
            If Panel IsNot Nothing Then Panel.Dispose()
            SetGeneral("ReportsFolder", KeptReportsFolder)
            SignedOut()
            Closer.Dispose()
            File.Delete(DataFile)
            Directory.Delete(ReportsDirectory, True)
        End Sub
    End Class

End Class
