Imports System.IO
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The owner-account jobs of a management company: the statement of a property's month with its
''' balance, adding a payment through Add Payment, finalizing a month, and the recurring charges
''' list with a charge processed to the owner accounts.
''' </summary>
Public Class OwnerAccountsTests

    <Fact>
    Public Sub TheStatementListsTheMonthsEntriesWithItsBalance()
        Using Job As New OwnerAccountJob
            Dim Panel As PanelOwnerAccount = Job.ShowStatement()
            Dim BSEscrow As BindingSource = Member(Of BindingSource)(Panel, "BSEscrow")
            Assert.Equal(2, BSEscrow.Count)
            Assert.Equal("Rent June guest", CStr(CType(BSEscrow(0), DataRowView)("Description")))
            Assert.Equal("Pool service", CStr(CType(BSEscrow(1), DataRowView)("CategoryName")))
            Assert.Equal(1150D, CDec(CType(BSEscrow(1), DataRowView)("RunningTotal")))
            Assert.Equal("Balance brought forward: 1000 ", Member(Of DevExpress.XtraGrid.Views.Grid.GridView)(Panel, "ViewMonthly").ViewCaption)
            Assert.Equal("Ending Balance:   1150 ", Member(Of Control)(Panel, "lblEndingBalance").Text)
            Assert.Equal("Minimum Account Balance:  500" & vbCrLf & "Payment due to owner:  650", Member(Of Control)(Panel, "lblEscrowSummary").Text)
            Assert.Empty(Job.Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub AnAddedPaymentShowsOnTheStatement()
        Using Job As New OwnerAccountJob
            Dim Panel As PanelOwnerAccount = Job.ShowStatement()
            Dim Dialog As New frmAddEscrowPayment
            Dialog.Show()
            Try
                Assert.Equal(10, CInt(Member(Of DevExpress.XtraEditors.LookUpEdit)(Dialog, "grdProperty").EditValue))
                ' A blank description is refused.
                Member(Of DevExpress.XtraEditors.TextEdit)(Dialog, "txtAmount").EditValue = "-80"
                Click(Dialog, "btnOK")
                Assert.Contains("You must enter a description", Job.Closer.Texts)
                Member(Of DevExpress.XtraEditors.MRUEdit)(Dialog, "txtDescription").EditValue = "Gardener"
                Member(Of DevExpress.XtraEditors.GridLookUpEdit)(Dialog, "grdCategory").EditValue = 2
                Click(Dialog, "btnOK")
            Finally
                Dialog.Dispose()
            End Try
            SyncLock Job.Store.Lock
                Dim Entry As DataRow = Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("Description")) = "Gardener")
                Assert.Equal(80D, CDec(Entry("Debit")))
                Assert.Equal(2, CInt(Entry("Category")))
            End SyncLock
            Dim BSEscrow As BindingSource = Member(Of BindingSource)(Panel, "BSEscrow")
            Assert.Equal(3, BSEscrow.Count)
            Assert.Equal("Ending Balance:   1070 ", Member(Of Control)(Panel, "lblEndingBalance").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AFinalizedMonthCanNoLongerBeChanged()
        Using Job As New OwnerAccountJob
            Dim Panel As PanelOwnerAccount = Job.ShowStatement()
            Dim LastMonth As Date = Date.Today.AddMonths(-1)
            Dim Dialog As New frmSetMonthEnd
            Dialog.Show()
            Try
                Member(Of DevExpress.XtraEditors.ComboBoxEdit)(Dialog, "cmbYear").Text = CStr(LastMonth.Year)
                Member(Of DevExpress.XtraEditors.BaseEdit)(Dialog, "cmbMonth").EditValue = LastMonth.Month
                Click(Dialog, "btnOK")
            Finally
                Dialog.Dispose()
            End Try
            Assert.Contains("Please confirm", Job.Closer.Captions)
            Dim MonthEnd As New Date(LastMonth.Year, LastMonth.Month, Date.DaysInMonth(LastMonth.Year, LastMonth.Month))
            SyncLock Job.Store.Lock
                Assert.Equal(MonthEnd, CDate(Job.Store.Table("Properties").Rows(0)("LastMonthEnd")))
            End SyncLock

            ' Last month's statement: its entry now lies in a finalized month and can't be deleted.
            Member(Of DevExpress.XtraEditors.ComboBoxEdit)(Panel, "cmbYear").Text = CStr(LastMonth.Year)
            Member(Of DevExpress.XtraEditors.ComboBoxEdit)(Panel, "cmbMonth").SelectedIndex = LastMonth.Month
            Click(Panel, "btnRefresh")
            Assert.Equal("Last month finalized: " & Format(MonthEnd, "MMMM yyyy"), Member(Of Control)(Panel, "lblShowMonthEnd").Text)
            Dim BSEscrow As BindingSource = Member(Of BindingSource)(Panel, "BSEscrow")
            Assert.Equal("Owner deposit", CStr(CType(BSEscrow.Current, DataRowView)("Description")))
            Click(Panel, "btnDeleteTransaction")
            Assert.Contains("You can not delete this transaction because that month has been finalized", Job.Closer.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal(3, Job.Store.Table("EscrowTransactions").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ARecurringChargeIsAddedAndChargedToTheOwnerAccounts()
        Using Job As New OwnerAccountJob
            Dim Panel As New panelRecurringCharges
            Job.Host(Panel)
            Dim Charges As BindingSource = Member(Of BindingSource)(Panel, "bsEscrowRecurringPayments")
            Assert.Equal(0, Charges.Count)
            ' Add property with no charge in the list does nothing.
            Click(Panel, "btnAddProperty")

            Click(Panel, "btnAddRecurringPayment")
            Assert.Equal(1, Charges.Count)
            CType(Charges.Current, DataRowView)("Description") = "Management fee"
            CType(Charges.Current, DataRowView)("DefaultAmount") = -120D
            CType(Charges.Current, DataRowView)("EscrowCategory") = 2
            Charges.EndEdit()
            Member(Of DevExpress.XtraEditors.ComboBoxEdit)(Panel, "cmbMonth").SelectedIndex = Date.Today.Month
            Member(Of DevExpress.XtraEditors.ComboBoxEdit)(Panel, "cmbYear").Text = CStr(Date.Today.Year)
            Click(Panel, "btnProcessRecurringPayment")
            Assert.Contains("Charges all added to Owner Accounts", Job.Closer.Texts)

            SyncLock Job.Store.Lock
                Dim Charge As DataRow = Job.Store.Table("EscrowRecurringPayments").Rows.Cast(Of DataRow).Single()
                Assert.Equal("Management fee", CStr(Charge("Description")))
                Dim Entry As DataRow = Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("RecurringPaymentID")) = CInt(Charge("ID")))
                Assert.Equal(10, CInt(Entry("PropertyID")))
                Assert.Equal(120D, CDec(Entry("Debit")))
                Assert.Equal("Management fee", CStr(Entry("Description")))
            End SyncLock

            ' Charging the same month again is refused for the property.
            Click(Panel, "btnProcessRecurringPayment")
            Assert.Contains("Finished but with errors", Job.Closer.Captions)
        End Using
    End Sub

    <Fact>
    Public Sub EmailAllOwnersSendsEachTickedPropertysStatement()
        Using Job As New ServiceJob(Of MessageBoxCloser)("email-all-owners-test", AddressOf SeedTwoOwners)
            ClickNav(OfficeManagerSignedOn(Job.Boxes.Captions, Job.Boxes.Texts), "navEscrowAccounts")
            Dim Dialog As Form = Nothing
            Dim Ticked As Integer
            ' "Email All Owners...": the properties listed and ticked, a template picked, "Email All".
            Using EmailAll As New FormAnswerer(Function(F) TypeOf F Is frmEmailAllOwnerAccounts,
                                               Sub(F)
                                                   Dialog = F
                                                   Ticked = Member(Of DevExpress.XtraEditors.CheckedListBoxControl)(F, "lstAccountsToProcess").CheckedItems.Count
                                                   Edit(F, "gleNewsLetter").EditValue = 4
                                                   Click(F, "btnEmail")
                                               End Sub)
                Click(GeneralValue("pnlMCEscrow"), "btnEmailAllOwners")
            End Using
            Assert.Equal(2, Ticked)
            Assert.True(Dialog.IsDisposed)
            Assert.Equal({"Emails sent"}, Job.Boxes.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal({"ben@example.com", "owner@example.com"}, Job.Store.Table("Emails").Rows.Cast(Of DataRow).
                             Where(Function(E) CStr(E("Subject")) = "Your statement").Select(Function(E) CStr(E("ToAddress"))).OrderBy(Function(A) A).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub AStatementTheServiceDoesNotSendIsReportedNotShownAsSent()
        Using Job As New OwnerAccountJob
            Dim Panel As PanelOwnerAccount = Job.ShowStatement()
            ' The owner has no e-mail address, so the service refuses to send the statement.
            SyncLock Job.Store.Lock
                Job.Store.UserByID(2)("Email") = ""
                Job.Store.Table("EmailTemplates").Rows.Add(NewRow(Job.Store, "EmailTemplates", New Dictionary(Of String, Object) From {
                    {"ID", 4}, {"MCUserID", 1}, {"TemplateCategory", 1}, {"TemplateName", "Monthly statement"}, {"Subject", "Your statement"}}))
            End SyncLock
            Panel.EmailOwner(False, 4, False, False, False)
            Assert.Contains(Job.Closer.Texts, Function(T) T.StartsWith("Error sending email for ") AndAlso T.EndsWith("has no e-mail address."))
        End Using
    End Sub

    ''' <summary>
    ''' The company (SeedCompanyAndOwner) with its office manager, a second owner, a property of
    ''' each owner and an owners' e-mail template.
    ''' </summary>
    Private Shared Sub SeedTwoOwners(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            SeedCompanyAndOwner(Store)
            SeedOfficeManager(Store)
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 3}, {"UserName", "secondowner"}, {"Password", "pw-2"}, {"FirstName", "Ben"}, {"LastName", "Second"},
                {"Email", "ben@example.com"}, {"MCUserID", 1}, {"DateAdded", Date.Today.AddYears(-2)}}))
            For Each P As Object() In {New Object() {10, 2, "Villa Sol"}, New Object() {11, 3, "Casa Luna"}}
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", P(0)}, {"UserID", P(1)}, {"MCUserID", 1}, {"PropertyName", P(2)}, {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
            Next
            Store.Table("EmailTemplates").Rows.Add(NewRow(Store, "EmailTemplates", New Dictionary(Of String, Object) From {
                {"ID", 4}, {"MCUserID", 1}, {"TemplateCategory", 1}, {"TemplateName", "Monthly statement"}, {"Subject", "Your statement"}}))
            Store.Save()
        End SyncLock
    End Sub

    <Fact>
    Public Sub APropertyAddedToAChargeInTheSameVisitIsRemovedAgain()
        Using Job As New OwnerAccountJob
            Dim Main As frmCylavio = MainForm()
            Main.Show()
            Click(Main, "btnManagementCompany")
            ClickNav(Main, "navEscrowRecurring")
            Dim Panel As panelRecurringCharges = GeneralValue("pnlEscrowRecurring")
            Click(Panel, "btnAddRecurringPayment")
            ' The new charge's "all properties" box is unticked, as its check editor does.
            CType(Member(Of BindingSource)(Panel, "bsEscrowRecurringPayments").Current, DataRowView)("ApplyToAllProperties") = 0
            Panel.EnableDisablePropertyList(False)
            ' Villa Sol is added to the charge's property list and saved, then removed and saved.
            Click(Panel, "btnAddProperty")
            Dim Properties As BindingSource = Member(Of BindingSource)(Panel, "bsEscrowRecurringPaymentsProperties")
            CType(Properties.Current, DataRowView)("PropertyID") = 10
            Properties.EndEdit()
            Main.SaveAllSettings()
            ' What Remove does once the user confirms.
            Properties.RemoveCurrent()
            Main.SaveAllSettings()
            Assert.Empty(Job.Closer.Texts)
            SyncLock Job.Store.Lock
                Assert.Equal(0, Job.Store.Table("EscrowRecurringPaymentsProperties").Rows.Count)
            End SyncLock
        End Using
    End Sub

    ''' <summary>
    ''' A company signed in past its licence check, with its owner's property, owner-account
    ''' categories and entries (last month 1000 in; this month 200 rent in, 50 pool service out;
    ''' the owner keeps 500 in the account).
    ''' </summary>
    Private Class OwnerAccountJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Closer As New MessageBoxCloser
        Private ReadOnly DataFile As String = NewDataFile("owner-accounts-test")
        ' The program's own Owner Account panel, given back at the end.
        Private ReadOnly ProgramPanel As Object = GeneralValue("pnlMCEscrow")
        Private Window As Form

        Public Sub New()
            SignedOut()
            Store = New CylavioServer.DataStore(DataFile)
            Seed()
            StartService(Store)
            SignOnPastLicence("pw-test", "")
            SetGeneral("PropertyID", 10)
            ' The expired licence's notice at logon.
            Closer.Captions.Clear()
            Closer.Texts.Clear()
        End Sub

        Public Sub Host(ByVal Panel As Control)
            Window = TestSupport.Host(Panel)
        End Sub

        ''' <summary>
        ''' The Owner Account panel as the program makes it and as its nav link opens it.
        ''' </summary>
        Public Function ShowStatement() As PanelOwnerAccount
            Dim Panel As New PanelOwnerAccount
            SetGeneral("pnlMCEscrow", Panel)
            Host(Panel)
            Panel.EscrowOwnerMode = False
            Panel.GetEscrowAccount(0)
            Return Panel
        End Function

        Private Sub Seed()
            Dim ThisMonth As New Date(Date.Today.Year, Date.Today.Month, 1)
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 10}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", "Villa Sol"}, {"MinOwnerAccountBalance", 500D},
                    {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Store.Table("EscrowCategories").Rows.Add(1, 1, "Rental income")
                Store.Table("EscrowCategories").Rows.Add(2, 1, "Pool service")
                For Each E As Object() In {New Object() {1, ThisMonth.AddMonths(-1).AddDays(2), 1, "Owner deposit", 1000D, 0D},
                                           New Object() {2, ThisMonth, 1, "Rent June guest", 200D, 0D},
                                           New Object() {3, ThisMonth, 2, "Pool clean", 0D, 50D}}
                    Store.Table("EscrowTransactions").Rows.Add(NewRow(Store, "EscrowTransactions", New Dictionary(Of String, Object) From {
                        {"ID", E(0)}, {"PropertyID", 10}, {"StatementDate", E(1)}, {"Category", E(2)}, {"Description", E(3)}, {"Credit", E(4)}, {"Debit", E(5)}}))
                Next
                Store.Save()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Window IsNot Nothing Then Window.Dispose()
            SetGeneral("pnlMCEscrow", ProgramPanel)
            SignedOut()
            Closer.Dispose()
            File.Delete(DataFile)
        End Sub
    End Class

End Class
