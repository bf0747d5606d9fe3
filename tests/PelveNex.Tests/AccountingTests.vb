Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports PelveNex

''' <summary>
''' The accounting jobs of a management company: a bill added, paid by check, opened for voiding
''' and deleted; the bills of a check voided or deleted; a bill charged to the owner account and
''' given its scanned invoice; the owners paid from their owner-account balances; an invoice batch
''' of a vendor; the sales / tourist tax report of the bookings posted to the owner accounts; the
''' 1099 forms printed; and an e-mail template saved and sent to the owners.
''' </summary>
Public Class AccountingTests

    <Fact>
    Public Sub ABillIsAddedPaidByCheckOpenedForVoidingAndDeleted()
        Using Job As New AccountingJob
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            Using Dialog As New FormAnswerer(Function(F) TypeOf F Is frmAddInvoice,
                                             Sub(F)
                                                 Member(Of TextEdit)(F, "txtItem").Text = "Electricity June"
                                                 Member(Of TextEdit)(F, "txtInvoiceReference").Text = "INV-77"
                                                 Member(Of GridLookUpEdit)(F, "GridLookUpCategory").EditValue = 2
                                                 Member(Of GridLookUpEdit)(F, "GridLookupContact").EditValue = 20
                                                 Member(Of TextEdit)(F, "txtCheckPayableTo").Text = "Power Company Ltd"
                                                 Member(Of TextEdit)(F, "txtAmount").Text = "120.50"
                                                 Click(F, "btnPay")
                                             End Sub)
                Click(Panel, "btnAddInvoice")
            End Using
            Dim Bills As BindingSource = Member(Of BindingSource)(Panel, "BSInvoices")
            Assert.Equal(1, Bills.Count)
            Dim Bill As DataRowView = CType(Bills(0), DataRowView)
            Assert.Equal("Electricity June", CStr(Bill("Item")))
            Assert.Equal(0, CInt(Bill("InvoicePaid")))
            Dim BillID As Integer = CInt(Bill("ID"))

            ' The bill selected and paid by check 1001; the check printed.
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = Member(Of DevExpress.XtraGrid.Views.Grid.GridView)(Panel, "GridViewInvoices")
            View.SelectRow(0)
            Assert.Equal("120.50", Member(Of Control)(Panel, "lblSelectedBillsTotal").Text)
            Member(Of TextEdit)(Panel, "txtCheckNumber").Text = "1001"
            Using Job.ClosingPreviews()
                Click(Panel, "btnPrintCheck")
            End Using
            Assert.Contains(Job.Texts, Function(T) T.StartsWith("Did the check print successfully?"))
            SyncLock Job.Store.Lock
                Dim Stored As DataRow = Job.Store.Table("Invoices").Rows.Cast(Of DataRow).Single()
                Assert.Equal(120.5D, CDec(Stored("Amount")))
                Assert.Equal("Electricity June", CStr(Stored("Item")))
                Assert.True(CBool(Stored("InvoicePaid")))
                Assert.Equal("1001", CStr(Stored("CheckNumber")))
                Assert.Equal(Date.Today, CDate(Stored("DateInvoicePaid")))
            End SyncLock
            Assert.Equal(-1, CInt(CType(Bills(0), DataRowView)("InvoicePaid")))

            ' With the accounts module, deleting a paid bill opens the void form with the bills of its check.
            CType(GeneralValue("eUser"), CylavioS.SecureUsers).AccountsModuleEnabled = True
            Dim Listed As New List(Of String)
            Using Void As New FormAnswerer(Function(F) TypeOf F Is frmVoidBill,
                                           Sub(F)
                                               For Each R As DataRowView In Member(Of BindingSource)(F, "BSBills")
                                                   Listed.Add(CStr(R("ID")) & " " & CStr(R("CheckNumber2")) & " " & CBool(R("Selected")))
                                               Next
                                               F.Close()
                                           End Sub)
                Click(Panel, "btnDeleteInvoice")
            End Using
            Assert.Equal({BillID & " 1001 True"}, Listed.ToArray)

            ' Without it the bill is deleted once confirmed, and the deletion saved with the panel.
            CType(GeneralValue("eUser"), CylavioS.SecureUsers).AccountsModuleEnabled = False
            Click(Panel, "btnDeleteInvoice")
            Assert.Contains(Job.Texts, Function(T) T.StartsWith("Are you sure you would like to delete the selected invoice (Electricity June)?"))
            Panel.SaveInvoices()
            SyncLock Job.Store.Lock
                Assert.Equal(0, Job.Store.Table("Invoices").Rows.Count)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub OwnersArePaidFromTheirOwnerAccountBalances()
        Using Job As New AccountingJob
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            Dim Listed As New List(Of String)
            Using Previews As FormAnswerer = Job.ClosingPreviews(),
                  Dialog As New FormAnswerer(Function(F) TypeOf F Is frmPayOwners,
                                             Sub(F)
                                                 For Each R As DataRowView In Member(Of BindingSource)(F, "BSProperties")
                                                     Listed.Add(CStr(R("MCPropertyName")) & " " & CDec(R("AmountToPayOwner")).ToString("0.00") & " " & CBool(R("Selected")))
                                                 Next
                                                 Member(Of BaseEdit)(F, "txtCheckNumberFrom").EditValue = 501
                                                 Click(F, "btnAutoNumberChecks")
                                                 Click(F, "btnPrintChecks")
                                             End Sub)
                Click(Panel, "btnPayOwner")
            End Using
            ' Villa Sol's 1000 less the 100 the owner keeps; Villa Mar has nothing to pay.
            Assert.Equal({"Villa Mar 0.00 False", "Villa Sol 900.00 True"}, Listed.ToArray)
            Assert.Contains(Job.Texts, Function(T) T.StartsWith("If you confirm that all checks printed successfully"))
            SyncLock Job.Store.Lock
                Dim Bill As DataRow = Job.Store.Table("Invoices").Rows.Cast(Of DataRow).Single()
                Assert.Equal(10, CInt(Bill("PropertyID")))
                Assert.Equal(900D, CDec(Bill("Amount")))
                Assert.Equal("501", CStr(Bill("CheckNumber")))
                Assert.True(CBool(Bill("InvoicePaid")))
                Assert.Equal(100D, Job.Store.EscrowBalance(10, Date.Today))
            End SyncLock
            ' The bill shows with all properties' bills.
            Assert.Equal("Owner payment", CStr(CType(Member(Of BindingSource)(Panel, "BSInvoices").Cast(Of DataRowView).Single(), DataRowView)("Item")))
        End Using
    End Sub

    <Fact>
    Public Sub AnInvoiceBatchOfAVendorBillsEachPropertyAndChargesItsOwnerAccount()
        Using Job As New AccountingJob
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            Click(Panel, "btnAddBatch")
            ' A batch needs properties in its list.
            Click(Panel, "btnConfirmAddBatch")
            Assert.Contains("You need to add at least 1 property in to the list to process", Job.Texts)

            Member(Of GridLookUpEdit)(Panel, "gleVendor").EditValue = 20
            Assert.Equal("Power Company Ltd", Member(Of TextEdit)(Panel, "txtBatchCheckPayableTo").Text)
            Dim Properties As BindingSource = Member(Of BindingSource)(Panel, "BSPropertyListBatch")
            Assert.Equal("ACC-10", CStr(Properties.Cast(Of DataRowView).Single(Function(R) CInt(R("ID")) = 10)("AccountReference")))
            Member(Of TextEdit)(Panel, "txtDefaultAmount").Text = "45"
            Member(Of CheckEdit)(Panel, "ckDefaultApplyToEscrow").Checked = True
            Click(Panel, "btnMoveAllToVendorList")
            Assert.Equal(0, Properties.Count)
            Assert.Equal("90.00", Member(Of Control)(Panel, "lblBatchCheckTotal").Text)
            Member(Of TextEdit)(Panel, "txtBatchCheckNumber").Text = "2001"
            Member(Of CheckEdit)(Panel, "ckBatchFlagAsPaid").Checked = True
            Click(Panel, "btnConfirmAddBatch")

            SyncLock Job.Store.Lock
                Dim Bills As List(Of DataRow) = Job.Store.Table("Invoices").Rows.Cast(Of DataRow).OrderBy(Function(R) CInt(R("PropertyID"))).ToList
                Assert.Equal({10, 11}, Bills.Select(Function(R) CInt(R("PropertyID"))).ToArray)
                Assert.All(Bills, Sub(R)
                                      Assert.Equal(45D, CDec(R("Amount")))
                                      Assert.Equal(20, CInt(R("ContactID")))
                                      Assert.Equal(1, CInt(R("BatchID")))
                                      Assert.True(CBool(R("InvoicePaid")))
                                      Assert.Equal("2001", CStr(R("CheckNumber")))
                                  End Sub)
                Assert.Equal("ACC-10", CStr(Bills(0)("AccountReferenceNumber")))
                Assert.Equal(955D, Job.Store.EscrowBalance(10, Date.Today))
                Assert.Equal(-45D, Job.Store.EscrowBalance(11, Date.Today))
            End SyncLock
            ' The panel shows the latest batch: the bill of the selected property.
            Assert.True(Member(Of CheckEdit)(Panel, "ckViewLatestBatchOnly").Checked)
            Dim Shown As DataRowView = Member(Of BindingSource)(Panel, "BSInvoices").Cast(Of DataRowView).Single()
            Assert.Equal("Power Co", CStr(Shown("Item")))
            Assert.True(CBool(Shown("InOwnerAccount")))
        End Using
    End Sub

    <Fact>
    Public Sub TheTaxReportShowsLastMonthsBookingsTaxesAndPostsThemToTheOwnerAccounts()
        Using Job As New AccountingJob
            MainForm().ShowTaxReports()
            Dim Panel As panelSalesTouristTaxReports = GeneralValue("pnlSalesTaxReports")
            Member(Of ComboBoxEdit)(Panel, "cmbDateRange").EditValue = "Previous Month"
            Panel.GetTaxReport()
            Dim Report As BindingSource = Member(Of BindingSource)(Panel, "BSTaxReports")
            ' Sales tax 6% and tourist tax 5% of the base rent in the properties' region.
            Assert.Equal({"Ann Guest Villa Sol 7 60.00 50.00", "Ben Guest Villa Mar 7 30.00 25.00"},
                         Report.Cast(Of DataRowView).Select(Function(R) CStr(R("Name")) & " " & CStr(R("MCPropertyName")) & " " & CInt(R("Days")) & " " &
                                                                      CDec(R("SalesTax")).ToString("0.00") & " " & CDec(R("TouristTax")).ToString("0.00")).OrderBy(Function(T) T).ToArray)

            ' Ann's taxes posted to Villa Sol's owner account.
            Report.Position = Report.Cast(Of DataRowView).ToList.FindIndex(Function(R) CStr(R("Name")) = "Ann Guest")
            Click(Panel, "btnAddToEscrow")
            Assert.Equal(-1, CInt(CType(Report.Current, DataRowView)("TaxEnteredIntoEscrow")))
            SyncLock Job.Store.Lock
                Dim Entries As List(Of DataRow) = Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(E) CInt(E("BookingID")) = 100).OrderBy(Function(E) CInt(E("ID"))).ToList
                Assert.Equal({"10 60", "10 50"}, Entries.Select(Function(E) CInt(E("PropertyID")) & " " & CDec(E("Debit")).ToString("0")).ToArray)
                Assert.StartsWith("Sales Tax - Ann Guest", CStr(Entries(0)("Description")))
            End SyncLock

            ' Then all the others at once.
            Click(Panel, "btnAddAllToEscrow")
            Assert.Contains(Job.Texts, Function(T) T.StartsWith("This will add the tax details for ALL unassigned bookings"))
            SyncLock Job.Store.Lock
                Assert.Equal(55D, Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(E) CInt(E("BookingID")) = 101 AndAlso CInt(E("PropertyID")) = 11).Sum(Function(E) CDec(E("Debit"))))
                Assert.Equal(2, Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Count(Function(E) CInt(E("BookingID")) = 100))
            End SyncLock
            Assert.All(Report.Cast(Of DataRowView), Sub(R) Assert.Equal(-1, CInt(R("TaxEnteredIntoEscrow"))))
        End Using
    End Sub

    <Fact>
    Public Sub TheOtherTaxReportIsForTheMonthChosenOnItsOwnPage()
        Using Job As New AccountingJob
            SyncLock Job.Store.Lock
                Job.Store.Table("TaxRegions").Rows(0)("OtherTaxRate") = 2D
            End SyncLock
            MainForm().ShowTaxReports()
            Dim Panel As panelSalesTouristTaxReports = GeneralValue("pnlSalesTaxReports")
            ' The sales tax page on this month, the other tax page on last month of the bookings.
            Edit(Panel, "cmbSalesTaxMonth").EditValue = Date.Today.Month
            Edit(Panel, "cmbSalesTaxYear").EditValue = Date.Today.Year
            Edit(Panel, "cmbOtherTaxMonth").EditValue = Date.Today.AddMonths(-1).Month
            Edit(Panel, "cmbOtherTaxYear").EditValue = Date.Today.AddMonths(-1).Year
            Click(Panel, "btnRefreshOtherTax")
            ' 2% of the 1500 base rent.
            Assert.Equal(30D, CDec(Edit(Panel, "txtOtherTaxDue").Text))
        End Using
    End Sub

    <Fact>
    Public Sub AnEmailTemplateIsAddedWrittenAndSentToTheOwners()
        Using Job As New AccountingJob
            MainForm().ShowTemplates()
            Dim Panel As panelNewsLettersTemplates = GeneralValue("pnlTemplates")
            Member(Of TextEdit)(Panel, "txtNewTemplateDescription").Text = "Spring newsletter"
            Click(Panel, "btnAddTemplate")
            Dim Templates As BindingSource = Member(Of BindingSource)(Panel, "BSTemplates")
            Dim Template As DataRowView = CType(Templates.Current, DataRowView)
            Assert.Equal("Spring newsletter", CStr(Template("TemplateName")))
            Dim TemplateID As Integer = CInt(Template("ID"))
            Template("Subject") = "News from [MCCompanyName]"
            Template("TemplateCategory") = 1
            Panel.SaveTemplates()
            SyncLock Job.Store.Lock
                Dim Stored As DataRow = Job.Store.Table("EmailTemplates").Rows.Cast(Of DataRow).Single()
                Assert.Equal("News from [MCCompanyName]", CStr(Stored("Subject")))
                Assert.Equal(1, CInt(Stored("TemplateCategory")))
            End SyncLock

            ' Its text written in the template editor and saved.
            Dim Editor As New frmTemplateEditor
            Try
                Editor.AdvancedMode = True
                Editor.TemplateID = TemplateID
                Assert.Equal("Editing Template: Spring newsletter", Editor.Text)
                Dim Text As DevExpress.XtraRichEdit.RichEditControl = Member(Of DevExpress.XtraRichEdit.RichEditControl)(Member(Of panelRichTextEditor)(Editor, "RE1"), "RE")
                Text.SelectedText = "Dear [FirstName], spring is here."
                Assert.Equal("", Editor.SaveTemplate())
            Finally
                Editor.Dispose()
            End Try
            SyncLock Job.Store.Lock
                Assert.Contains("Dear [FirstName], spring is here.", CStr(Job.Store.Table("EmailTemplates").Rows(0)("Template")))
            End SyncLock

            ' Sent to the template's distribution list, the owners.
            Click(Panel, "btnSendToDistributionList")
            Assert.Contains("Are you sure you want to send this to all active owners?", Job.Texts)
            Assert.Contains("Email sent to all active owners", Job.Texts)
            SyncLock Job.Store.Lock
                Dim Sent As DataRow = Job.Store.Table("Emails").Rows.Cast(Of DataRow).Single()
                Assert.Equal("owner@example.com", CStr(Sent("ToAddress")))
                Assert.Equal("News from Sunny Rentals", CStr(Sent("Subject")))
                Assert.Contains("Dear Olga, spring is here.", CStr(Sent("Body")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub BalanceDueRemindersOfADeletedTemplateAreReportedNotSaved()
        Using Job As New AccountingJob, Notice As New FormAnswerer(Function(F) TypeOf F Is frmRentalExchangeMessage, Sub(F) F.Close())
            MainForm().ShowTemplates()
            Dim Templates As panelNewsLettersTemplates = GeneralValue("pnlTemplates")
            Member(Of TextEdit)(Templates, "txtNewTemplateDescription").Text = "Balance due"
            Click(Templates, "btnAddTemplate")
            Dim TemplateID As Integer = CInt(Member(Of BindingSource)(Templates, "BSTemplates").Current("ID"))
            MainForm().ShowBalanceDueReminders()
            Dim Panel As panelNotificationsAndReminders = GeneralValue("pnlBalanceDueReminders")
            Member(Of BindingSource)(Panel, "BSMC_Settings").Current("BalanceDueTemplateID") = TemplateID

            ' The template deleted on its panel before the reminders are saved: the service refuses them.
            Click(Templates, "btnDeleteTemplate")
            Panel.SaveBalanceReminderSettings()
            Assert.Contains("Error: There is no e-mail template with ID " & TemplateID, Job.Texts)
            ' Reloaded, so the refused change is not left pending for a later save.
            Panel.GetBalanceReminderSettings()
        End Using
    End Sub

    <Fact>
    Public Sub TheVoidFormVoidsOrDeletesTheSelectedBillsOfACheck()
        Using Job As New AccountingJob
            For Each B As Object() In {New Object() {30, "Water June"}, New Object() {31, "Gas June"}}
                Job.AddBill(B(0), B(1), New Dictionary(Of String, Object) From {{"InvoicePaid", True}, {"CheckNumber", "3001"}, {"DateInvoicePaid", Date.Today}})
            Next
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            CType(GeneralValue("eUser"), CylavioS.SecureUsers).AccountsModuleEnabled = True
            Dim Result As DialogResult
            Using Void As New FormAnswerer(Function(F) TypeOf F Is frmVoidBill,
                                           Sub(F)
                                               ' Water June, the bill, is selected, to be voided; Gas June of the same check is selected too, to be deleted.
                                               Member(Of BindingSource)(F, "BSBills").Cast(Of DataRowView).Single(Function(R) CInt(R("ID")) = 30)("VoidBill") = True
                                               Dim Gas As DataRow = Member(Of BindingSource)(F, "BSBills").Cast(Of DataRowView).Single(Function(R) CInt(R("ID")) = 31).Row
                                               Gas("Selected") = True
                                               Gas("DeleteBill") = True
                                               Click(F, "btnOK")
                                               Result = F.DialogResult
                                               F.Close()
                                           End Sub)
                Click(Panel, "btnDeleteInvoice")
            End Using
            Assert.Equal(DialogResult.OK, Result)
            Assert.Contains(Job.Texts, Function(T) T.StartsWith("This will process the voiding / deletion of bills"))
            Assert.Contains(Job.Texts, Function(T) T.Replace(vbCr, "") = "Water June voided" & vbLf & "Gas June deleted")
            SyncLock Job.Store.Lock
                Dim Water As DataRow = Job.Store.Table("Invoices").Rows.Cast(Of DataRow).Single()
                Assert.Equal(30, CInt(Water("ID")))
                Assert.False(CBool(Water("InvoicePaid")))
                Assert.Equal("", CStr(Water("CheckNumber")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheVoidFormRecreatesBillsAndDeletesOrCreditsTheirOwnerAccountEntries()
        Using Job As New AccountingJob
            ' Both bills of check 3001 are in Villa Sol's owner account: Water June in last month, which is closed; Gas June today.
            SyncLock Job.Store.Lock
                Job.Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(P) CInt(P("ID")) = 10)("LastMonthEnd") = Date.Today.AddDays(-Date.Today.Day)
                For Each B As Object() In {New Object() {30, "Water June", Date.Today.AddDays(-Date.Today.Day)}, New Object() {31, "Gas June", Date.Today}}
                    Job.AddBill(B(0), B(1), New Dictionary(Of String, Object) From {{"InvoicePaid", True}, {"CheckNumber", "3001"}, {"DateInvoicePaid", Date.Today}})
                    Job.Store.AddEscrowTransaction(10, 1, B(2), 2, "Ref # ", -40D, 0, 5)("InvoiceRowID") = B(0)
                Next
            End SyncLock
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            CType(GeneralValue("eUser"), CylavioS.SecureUsers).AccountsModuleEnabled = True
            Using Void As New FormAnswerer(Function(F) TypeOf F Is frmVoidBill,
                                           Sub(F)
                                               ' Water June is voided and its closed month credited; Gas June deleted, recreated and taken from the owner account.
                                               Dim Rows = Member(Of BindingSource)(F, "BSBills").Cast(Of DataRowView).ToDictionary(Function(R) CInt(R("ID")), Function(R) R.Row)
                                               Assert.True(CBool(Rows(30)("InOwnerAccountClosedMonth")))
                                               Rows(30)("VoidBill") = True
                                               Rows(30)("CreditOwnerAccount") = True
                                               For Each Column As String In {"Selected", "DeleteBill", "RecreateBill", "DeleteFromOwnerAccount"}
                                                   Rows(31)(Column) = True
                                               Next
                                               Click(F, "btnOK")
                                           End Sub)
                Click(Panel, "btnDeleteInvoice")
            End Using
            SyncLock Job.Store.Lock
                ' Villa Sol's 1000 again: Gas June's debit gone, Water June's balanced by the credit.
                Assert.Equal(1000D, Job.Store.EscrowBalance(10, Date.Today))
                Dim Bills = Job.Store.Table("Invoices").Rows.Cast(Of DataRow).Where(Function(I) I.RowState <> DataRowState.Deleted).ToList
                Assert.Equal({"30 Water June False True", "32 Gas June False False"}, Bills.Select(Function(I) I("ID") & " " & I("Item") & " " & I("InvoicePaid") & " " & I("Void")).ToArray)
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ABillWithNeitherInvoiceNorAccountNumberIsChargedToTheOwnerAccount()
        Using Job As New AccountingJob
            Job.AddBill(30, "Garden", New Dictionary(Of String, Object))
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            Edit(Panel, "dteOwnerAccountDate").EditValue = Date.Today
            Click(Panel, "btnAddToOwnerAccount")
            Assert.Contains(Job.Texts, Function(T) T.StartsWith("This will apply the selected invoice as a debit to the Owner Account."))
            SyncLock Job.Store.Lock
                Dim Entry As DataRow = Job.Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Single(Function(E) CInt(E("InvoiceRowID")) = 30)
                Assert.Equal("Ref # ", CStr(Entry("Description")))
                Assert.Equal(40D, CDec(Entry("Debit")))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub TheCheckIsPayableToTheSelectedBillsPayeeNotTheFocusedOnes()
        Using Job As New AccountingJob
            Job.AddBill(31, "Electricity", New Dictionary(Of String, Object) From {{"ContactID", 20}, {"CheckPayableTo", "Power Company Ltd"}})
            Job.AddBill(32, "Water", New Dictionary(Of String, Object) From {{"ContactID", 20}, {"CheckPayableTo", "Water Utility Inc"}})
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = Member(Of DevExpress.XtraGrid.Views.Grid.GridView)(Panel, "GridViewInvoices")
            Dim RowHandles As Integer() = Enumerable.Range(0, View.RowCount).ToArray
            ' The electricity bill focused, only the water bill selected.
            View.FocusedRowHandle = RowHandles.Single(Function(H) CInt(View.GetRowCellValue(H, "ID")) = 31)
            View.ClearSelection()
            View.SelectRow(RowHandles.Single(Function(H) CInt(View.GetRowCellValue(H, "ID")) = 32))
            Assert.Equal("40.00", Member(Of Control)(Panel, "lblSelectedBillsTotal").Text)
            Assert.Equal("Water Utility Inc", Member(Of TextEdit)(Panel, "txtCheckPayableTo").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheCsvExportQuotesValuesHoldingQuotesOrLineBreaks()
        Dim Table As New DataTable("GuestPayments")
        Table.Columns.Add("Details", GetType(String))
        Table.Columns.Add("Account", GetType(String))
        Table.Rows.Add("Ann ""Annie"" Guest", "Villa Sol")
        Table.Rows.Add("Paid in" & vbLf & "two parts", "Villa Mar")
        Assert.Equal("Details,Account" & Environment.NewLine & """Ann """"Annie"""" Guest"",Villa Sol" & Environment.NewLine & """Paid in" & vbLf & "two parts"",Villa Mar",
                     New CSVExporter().CreateCSV(Table))
    End Sub

    <Fact>
    Public Sub AnInvoiceScanUploadedForABillBecomesItsScan()
        Using Job As New AccountingJob
            Job.AddBill(30, "Garden", New Dictionary(Of String, Object) From {{"InvoiceNumber", "G-5"}})
            Dim Panel As PanelBillPaymentsAndAssets = Job.ShowBills()
            Dim Scan As String = Path.Combine(Path.GetTempPath(), "scan-" & Guid.NewGuid().ToString("N") & ".pdf")
            File.WriteAllText(Scan, "%PDF-1.4")
            Using Dialog As New FormAnswerer(Function(F) TypeOf F Is frmUploadInvoice,
                                             Sub(F)
                                                 ' The scan dropped on the form.
                                                 Member(Of TextEdit)(F, "txtFile").Text = Scan
                                                 CType(F, frmUploadInvoice).UploadSelectedFile()
                                             End Sub)
                Click(Panel, "btnScanInvoice")
            End Using
            File.Delete(Scan)
            SyncLock Job.Store.Lock
                Assert.Equal(Path.GetFileName(Scan), CStr(Job.Store.InvoiceOf(1, 30)("ImageURL")))
            End SyncLock
            Dim Shown As DataRowView = CType(Member(Of BindingSource)(Panel, "BSInvoices").Current, DataRowView)
            Assert.Equal(Path.GetFileName(Scan), CStr(Shown("ImageURL")))
        End Using
    End Sub

    <Fact>
    Public Sub The1099FormsPrintWithTheCompanysNameAndAddress()
        Using Job As New AccountingJob
            SyncLock Job.Store.Lock
                Dim MC As DataRow = Job.Store.UserByID(1)
                MC("Address1") = "1 Beach Road"
                MC("City") = "Orlando"
                MC("State") = "FL"
                MC("ZipCode") = "32801"
            End SyncLock
            MainForm().ShowTaxReports()
            Dim Panel As panelSalesTouristTaxReports = GeneralValue("pnlSalesTaxReports")
            Member(Of DevExpress.XtraTab.XtraTabControl)(Panel, "tabTax").SelectedTabPage = Member(Of DevExpress.XtraTab.XtraTabPage)(Panel, "tb1099sAnd1042s")
            Click(Panel, "btnLoad1099Reports")
            Member(Of BaseEdit)(Panel, "radViewType").EditValue = 2
            Member(Of DevExpress.XtraGrid.Views.Grid.GridView)(Panel, "GridView1099Report").SelectRow(0)
            Assert.Equal({"Print Preview - rpt1099red"}, PrintPreviews(Sub() Click(Panel, "btnPrint1099")))
            Dim Company As panelSalesTouristTaxReports.sMCDetails = Panel.GetMCDetails()
            Assert.Equal("Sunny Rentals", Company.CompanyName)
            Assert.Equal(String.Join(Environment.NewLine, "1 Beach Road", "Orlando", "FL  32801", ""), Company.FullAddress)
        End Using
    End Sub

    ''' <summary>
    ''' A company signed in past its licence check, with two properties of its owner (Villa Sol with
    ''' 1000 in its owner account, of which the owner keeps 100; Villa Mar), a vendor with an account
    ''' for Villa Sol, its owner-account categories, a tax region of the properties' location and two
    ''' bookings of last month. Message boxes are answered Yes and their texts kept.
    ''' </summary>
    Private Class AccountingJob
        Implements IDisposable

        Public ReadOnly Store As CylavioServer.DataStore
        Public ReadOnly Texts As New List(Of String)
        Private ReadOnly DataFile As String = NewDataFile("accounting-test")
        Private ReadOnly Answerer As Timer

        Public Sub New()
            SignedOut()
            Store = New CylavioServer.DataStore(DataFile)
            Seed()
            StartService(Store)
            Answerer = AnswerYes(Texts)
            SignOnPastLicence("pw-test", "")
            SetGeneral("PropertyID", 10)
            ' The expired licence's notice at logon.
            Texts.Clear()
        End Sub

        ''' <summary>
        ''' Closes the print previews the program shows while the result is in use.
        ''' </summary>
        Public Function ClosingPreviews() As FormAnswerer
            Return New FormAnswerer(Function(F) F.Text.StartsWith("Print Preview"), Sub(F) F.Close())
        End Function

        ''' <summary>
        ''' The Bill Payments &amp; Assets panel as its nav link shows it.
        ''' </summary>
        Public Function ShowBills() As PanelBillPaymentsAndAssets
            MainForm().ShowInvoices()
            Dim Panel As PanelBillPaymentsAndAssets = GeneralValue("pnlInvoices")
            ' The filter's dates, which the user's settings keep, set to the last year.
            Dim Settings As Object = GetType(PanelAccount).Assembly.GetType("PelveNex.My.MySettings").GetProperty("Default").GetValue(Nothing)
            Settings.InvoiceFromDate = Date.Today.AddYears(-1)
            Settings.InvoiceToDate = Date.Today
            Member(Of BaseEdit)(Panel, "dteFrom").EditValue = Date.Today.AddYears(-1)
            Member(Of BaseEdit)(Panel, "dteTo").EditValue = Date.Today
            Click(Panel, "btnRefresh")
            Return Panel
        End Function

        ''' <summary>
        ''' A bill of 40 for Villa Sol's utilities, received and due today, with these values.
        ''' </summary>
        Public Sub AddBill(ByVal ID As Integer, ByVal Item As String, ByVal Values As Dictionary(Of String, Object))
            SyncLock Store.Lock
                Dim Bill As DataRow = NewRow(Store, "Invoices", Values)
                For Each V As Object() In {New Object() {"ID", ID}, New Object() {"MCUserID", 1}, New Object() {"PropertyID", 10}, New Object() {"Item", Item},
                                           New Object() {"Amount", 40D}, New Object() {"CategoryID", 2}, New Object() {"DateInvoiceReceived", Date.Today}, New Object() {"DateInvoicePaymentDue", Date.Today}}
                    Bill(CStr(V(0))) = V(1)
                Next
                Store.Table("Invoices").Rows.Add(Bill)
            End SyncLock
        End Sub

        Private Sub Seed()
            SyncLock Store.Lock
                SeedCompanyAndOwner(Store)
                For Each P As Object() In {New Object() {10, "Villa Sol", 100D}, New Object() {11, "Villa Mar", 0D}}
                    Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                        {"ID", P(0)}, {"UserID", 2}, {"MCUserID", 1}, {"PropertyName", P(1)}, {"Location", "Orlando"}, {"MinOwnerAccountBalance", P(2)},
                        {"DatePropertyAdded", Date.Today.AddYears(-1)}}))
                Next
                Store.Table("EscrowCategories").Rows.Add(1, 1, "Rental income")
                Store.Table("EscrowCategories").Rows.Add(2, 1, "Utilities")
                Store.Table("Contacts").Rows.Add(NewRow(Store, "Contacts", New Dictionary(Of String, Object) From {
                    {"ID", 20}, {"MCUserID", 1}, {"FileAs", "Power Co"}, {"CompanyName", "Power Co"}, {"Vendor", True},
                    {"CheckPayableTo", "Power Company Ltd"}, {"Address", "1 Grid Street"}}))
                Store.Table("SecurePropertyDetails").Rows.Add(NewRow(Store, "SecurePropertyDetails", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"CategoryID", 2}, {"Item", "Electricity"}, {"AccountReference", "ACC-10"}, {"ContactID", 20}}))
                Store.Table("EscrowTransactions").Rows.Add(NewRow(Store, "EscrowTransactions", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"PropertyID", 10}, {"StatementDate", Date.Today.AddMonths(-1)}, {"Category", 1}, {"Description", "Rent"}, {"Credit", 1000D}, {"Debit", 0D}}))
                Store.Table("TaxRegions").Rows.Add(NewRow(Store, "TaxRegions", New Dictionary(Of String, Object) From {
                    {"ID", 1}, {"MCUserID", 1}, {"Location", "Orlando"}, {"SalesTaxRate", 6D}, {"TouristTaxRate", 5D}}))
                Dim LastMonth As New Date(Date.Today.AddMonths(-1).Year, Date.Today.AddMonths(-1).Month, 3)
                For Each B As Object() In {New Object() {100, 10, "Ann Guest", 1000D}, New Object() {101, 11, "Ben Guest", 500D}}
                    Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                        {"ID", B(0)}, {"PropertyID", B(1)}, {"Name", B(2)}, {"DateFrom", LastMonth}, {"DateTo", LastMonth.AddDays(7)},
                        {"BaseRentalAmount", B(3)}, {"TotalCharge", B(3)}}))
                Next
                Store.Save()
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The bills panel stays with the main window: back to the current property's bills.
            Dim Bills As PanelBillPaymentsAndAssets = GeneralValue("pnlInvoices")
            If Bills IsNot Nothing Then
                Member(Of CheckEdit)(Bills, "ckViewLatestBatchOnly").Checked = False
                Member(Of BaseEdit)(Bills, "radAllProperties").EditValue = 0
            End If
            Answerer.Dispose()
            SignedOut()
            File.Delete(DataFile)
        End Sub
    End Class

End Class
