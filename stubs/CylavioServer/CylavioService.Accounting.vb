' Stands in for the Cylavio web service: the operations of the Accounting job area (bills and assets,
' checks, invoice batches, paying owners, the accounting module's QuickBooks exports, the sales and
' tourist tax reports), the e-mail templates and newsletters, and the owner-account extras.
Imports System.Xml.Serialization

Partial Public Class CylavioService

#Region "Bills and assets"

    ''' <summary>
    ''' The columns of a bill in the panel's grid: the Boolean flags it filters on come as -1 and 0;
    ''' CheckNumber is the check number as a number (0 for none), CheckNumber2 as written.
    ''' </summary>
    Private Const InvoiceColumns As String = "ID:Int32 PropertyID:Int32 MCPropertyName:String DateInvoiceReceived:DateTime DateInvoicePaid:DateTime DateInvoicePaymentDue:DateTime " &
        "CategoryID:Int32 Item:String InvoiceNumber:String AccountReferenceNumber:String Amount:Decimal PaymentMethod:String CheckNumber:Int32 CheckNumber2:String " &
        "Comments:String ContactID:Int32 CheckPayableTo:String Img:Int32 ImageURL:String IncludeWarrantyDetails:Int32 WarrantyExpiryDate:DateTime ItemSerialNumber:String " &
        "InvoicePaid:Int32 AllowOwnerToViewInvoice:Boolean InOwnerAccount:Boolean Void:Boolean LastBatch:Int32"

    ''' <summary>
    ''' The company's bills and assets (table Invoices) received from FromDate to ToDate, of one
    ''' property or (AllProperties) of all it sees; LastBatch is 1 for those of its latest invoice
    ''' batch, InOwnerAccount whether the bill is charged to the owner account.
    ''' </summary>
    Public Function GetBillPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal AllProperties As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = NewTable("Invoices", InvoiceColumns)
            Dim LastBatch As Integer = LastBatchOf(MCUserID)
            Dim Bills = Store.Table("Invoices").Rows.Cast(Of DataRow).Where(
                Function(I) CInt(I("MCUserID")) = MCUserID AndAlso Properties.ContainsKey(CInt(I("PropertyID"))) AndAlso (AllProperties OrElse CInt(I("PropertyID")) = PropertyID) AndAlso
                            InRange(I("DateInvoiceReceived"), FromDate, ToDate))
            For Each I As DataRow In Bills.OrderBy(Function(R) DateOf(R("DateInvoiceReceived"))).ThenBy(Function(R) CInt(R("ID")))
                Result.Rows.Add(I("ID"), I("PropertyID"), Store.NameOfProperty(Properties(CInt(I("PropertyID")))), I("DateInvoiceReceived"), I("DateInvoicePaid"), I("DateInvoicePaymentDue"),
                                I("CategoryID"), I("Item"), I("InvoiceNumber"), I("AccountReferenceNumber"), I("Amount"), I("PaymentMethod"), CheckNumberOf(I), I("CheckNumber"),
                                I("Comments"), I("ContactID"), I("CheckPayableTo"), If(CStr(I("ImageURL")) <> "", -1, 0), I("ImageURL"), If(CBool(I("IncludeWarrantyDetails")), -1, 0),
                                I("WarrantyExpiryDate"), I("ItemSerialNumber"), If(CBool(I("InvoicePaid")), -1, 0), I("AllowOwnerToViewInvoice"), OwnerAccountEntryOf(CInt(I("ID"))) IsNot Nothing,
                                I("Void"), If(LastBatch > 0 AndAlso CInt(I("BatchID")) = LastBatch, 1, 0))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    Private Function LastBatchOf(ByVal MCUserID As Integer) As Integer
        Return Store.Table("Invoices").Rows.Cast(Of DataRow).Where(Function(I) CInt(I("MCUserID")) = MCUserID).Select(Function(I) CInt(I("BatchID"))).DefaultIfEmpty(0).Max
    End Function

    Private Shared Function CheckNumberOf(ByVal I As DataRow) As Integer
        Dim Number As Integer = 0
        Integer.TryParse(CStr(I("CheckNumber")).Trim, Number)
        Return Number
    End Function

    ''' <summary>
    ''' The owner-account entry a bill is charged as, or Nothing.
    ''' </summary>
    Private Function OwnerAccountEntryOf(ByVal InvoiceID As Integer) As DataRow
        Return Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).FirstOrDefault(Function(E) E.RowState <> DataRowState.Deleted AndAlso CInt(E("InvoiceRowID")) = InvoiceID)
    End Function

    ''' <summary>
    ''' Adds a bill or (IncludeWarrantyInformation) an asset of a property the company sees; its ID.
    ''' EnterIntoEscrow also charges it to the owner account on EscrowDate.
    ''' </summary>
    Public Function AddBillPaymentOrAsset(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal InvoiceNumber As String, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal IncludeWarrantyInformation As Integer, ByVal WarrantyExpiryDate As Date, ByVal ItemSerialNumber As String, ByVal Comments As String, ByVal InvoiceReceivedDate As Date, ByVal InvoicePaidDate As Date, ByVal DateInvoicePaymentDue As Date, ByVal InvoicePaid As Boolean, ByVal Amount As Decimal, ByVal EnterIntoEscrow As Boolean, ByVal EscrowDate As Date, ByVal CheckNumber As String, ByVal ContactID As Integer, ByVal Payee As String, ByVal PaymentMethod As String, ByVal AddedFromBatch As Boolean) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim P As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P Is Nothing Then Throw New Exception("There is no property with ID " & PropertyID)
            If EnterIntoEscrow Then
                Dim Finalized As String = Store.FinalizedError(P, EscrowDate)
                If Finalized <> "" Then Throw New Exception(Finalized)
            End If
            Dim I As DataRow = Store.AddInvoice(MCUserID, PropertyID, StaffID)
            I("InvoiceNumber") = If(InvoiceNumber, "")
            I("CategoryID") = CategoryID
            I("Item") = If(Item, "")
            I("AccountReferenceNumber") = If(AccountReference, "")
            I("IncludeWarrantyDetails") = IncludeWarrantyInformation <> 0
            If IncludeWarrantyInformation <> 0 Then I("WarrantyExpiryDate") = WarrantyExpiryDate
            I("ItemSerialNumber") = If(ItemSerialNumber, "")
            I("Comments") = If(Comments, "")
            I("DateInvoiceReceived") = InvoiceReceivedDate
            I("DateInvoicePaid") = InvoicePaidDate
            I("DateInvoicePaymentDue") = DateInvoicePaymentDue
            I("InvoicePaid") = InvoicePaid
            I("Amount") = Amount
            I("CheckNumber") = If(CheckNumber, "")
            I("ContactID") = ContactID
            I("CheckPayableTo") = If(Payee, "")
            I("PaymentMethod") = If(PaymentMethod, "")
            If EnterIntoEscrow Then ChargeToOwnerAccount(I, StaffID, EscrowDate)
            Store.Save()
            Return CInt(I("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Debits a bill's amount to its property's owner account ("Ref # " and its invoice or account
    ''' number).
    ''' </summary>
    Private Sub ChargeToOwnerAccount(ByVal I As DataRow, ByVal StaffID As Integer, ByVal StatementDate As Date)
        Dim Reference As String = If(CStr(I("InvoiceNumber")).Trim <> "", CStr(I("InvoiceNumber")).Trim, CStr(I("AccountReferenceNumber")).Trim)
        Store.AddEscrowTransaction(CInt(I("PropertyID")), StaffID, StatementDate, CInt(I("CategoryID")), Left("Ref # " & Reference, 90), -CDec(I("Amount")), CInt(I("ContactID")), 5)("InvoiceRowID") = I("ID")
    End Sub

    ''' <summary>
    ''' Saves the changed bills (their grid columns; CheckNumber2 is the check number) and removes
    ''' the deleted ones. "" when saved, else what could not be.
    ''' </summary>
    Public Function SaveBillPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsInvoices As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsInvoices Is Nothing OrElse dsInvoices.Tables.Count = 0 Then Return ""
            Dim Errors As New List(Of String)
            For Each R As DataRow In dsInvoices.Tables(0).Rows
                Select Case R.RowState
                    Case DataRowState.Deleted
                        Dim I As DataRow = Store.InvoiceOf(MCUserID, CInt(R("ID", DataRowVersion.Original)))
                        If I IsNot Nothing Then I.Delete()
                    Case DataRowState.Modified
                        Dim I As DataRow = Store.InvoiceOf(MCUserID, CInt(R("ID")))
                        If I Is Nothing Then
                            Errors.Add("There is no bill with ID " & CInt(R("ID")))
                            Continue For
                        End If
                        For Each C As DataColumn In R.Table.Columns
                            Dim Name As String = If(C.ColumnName = "CheckNumber2", "CheckNumber", C.ColumnName)
                            If C.ColumnName = "CheckNumber" OrElse Name = "ID" OrElse Name = "PropertyID" OrElse Name = "ImageURL" OrElse Not I.Table.Columns.Contains(Name) Then Continue For
                            Dim Stored As DataColumn = I.Table.Columns(Name)
                            If IsDBNull(R(C)) Then
                                If Stored.DataType Is GetType(Date) Then I(Stored) = DBNull.Value
                            ElseIf Stored.DataType Is GetType(Boolean) Then
                                I(Stored) = CBool(R(C))
                            Else
                                I(Stored) = R(C)
                            End If
                        Next
                End Select
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

    ''' <summary>
    ''' Marks the company's bills paid today by check CheckNumber. "" when all were, else the bills
    ''' that could not be.
    ''' </summary>
    Public Function UpdateInvoiceBatch(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal InvoiceList() As Integer, ByVal CheckNumber As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Errors As New List(Of String)
            For Each InvoiceID As Integer In If(InvoiceList, New Integer() {})
                Dim I As DataRow = Store.InvoiceOf(MCUserID, InvoiceID)
                If I Is Nothing Then
                    Errors.Add("There is no bill with ID " & InvoiceID)
                    Continue For
                End If
                I("InvoicePaid") = True
                I("DateInvoicePaid") = Date.Today
                I("CheckNumber") = If(CheckNumber, "")
                I("PaymentMethod") = "Check"
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

    ''' <summary>
    ''' The bills paid by the same check as a bill (the company's bills with that check number paid
    ''' on BillPaidDate; the bill alone when it has no check number), the bill itself selected, each
    ''' with its owner-account entry and whether that entry's month is finalized; the action columns
    ''' (DeleteBill, RecreateBill, DeleteFromOwnerAccount, CreditOwnerAccount, VoidBill) are for the
    ''' caller.
    ''' </summary>
    Public Function GetVoidBillDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal InvoiceRowID As Integer, ByVal CheckNumber As String, ByVal BillPaidDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Bill As DataRow = Store.InvoiceOf(UserID, InvoiceRowID)
            If Bill Is Nothing Then Throw New Exception("There is no bill with ID " & InvoiceRowID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = NewTable("Bills", "Selected:Boolean PropertyID:Int32 MCPropertyName:String ID:Int32 Item:String InvoicePaid:Int32 DateInvoicePaid:DateTime Exported:Boolean " &
                                                        "CheckNumber2:String DeleteBill:Boolean RecreateBill:Boolean Amount:Decimal InOwnerAccount:Boolean StatementDate:DateTime MonthEndDate:DateTime " &
                                                        "DeleteFromOwnerAccount:Boolean CreditOwnerAccount:Boolean InOwnerAccountClosedMonth:Boolean VoidBill:Boolean")
            Dim Check As String = If(CheckNumber, "").Trim
            Dim Bills = Store.Table("Invoices").Rows.Cast(Of DataRow).Where(
                Function(I) I Is Bill OrElse (Check <> "" AndAlso CInt(I("MCUserID")) = UserID AndAlso CBool(I("InvoicePaid")) AndAlso CStr(I("CheckNumber")).Trim = Check AndAlso
                                              Not IsDBNull(I("DateInvoicePaid")) AndAlso CDate(I("DateInvoicePaid")).Date = BillPaidDate.Date))
            For Each I As DataRow In Bills.Where(Function(R) Properties.ContainsKey(CInt(R("PropertyID")))).OrderBy(Function(R) CInt(R("ID")))
                Dim P As DataRow = Properties(CInt(I("PropertyID")))
                Dim Entry As DataRow = OwnerAccountEntryOf(CInt(I("ID")))
                Dim StatementDate As Object = If(Entry Is Nothing, DBNull.Value, Entry("StatementDate"))
                Result.Rows.Add(I Is Bill, P("ID"), Store.NameOfProperty(P), I("ID"), I("Item"), If(CBool(I("InvoicePaid")), -1, 0), I("DateInvoicePaid"), False,
                                I("CheckNumber"), False, False, I("Amount"), Entry IsNot Nothing, StatementDate, P("LastMonthEnd"),
                                False, False, Entry IsNot Nothing AndAlso Store.FinalizedError(P, CDate(StatementDate)) <> "", False)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Does to the bills selected in the void form's list (GetVoidBillDetails' columns) what their
    ''' ticked columns say: RecreateBill adds an unpaid copy; CreditOwnerAccount credits the owner
    ''' account today with the bill's owner-account debit; DeleteFromOwnerAccount deletes that debit
    ''' unless its month is closed; DeleteBill deletes the bill, VoidBill voids it (unpaid, its check
    ''' number cleared). What was done, a line each.
    ''' </summary>
    Public Function VoidBills(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Done As New List(Of String)
            For Each R As DataRow In ds.Tables(0).Rows.Cast(Of DataRow).Where(Function(X) CBool(X("Selected")))
                Dim I As DataRow = Store.InvoiceOf(UserID, CInt(R("ID")))
                If I Is Nothing Then
                    Done.Add("There is no bill with ID " & CInt(R("ID")))
                    Continue For
                End If
                If CBool(R("RecreateBill")) Then
                    Dim Copy As DataRow = Store.AddInvoice(UserID, CInt(I("PropertyID")), CInt(I("StaffID")))
                    For Each Name As String In {"InvoiceNumber", "Item", "AccountReferenceNumber", "Comments", "CheckPayableTo", "ImageURL", "CategoryID", "ContactID", "Amount", "DateInvoiceReceived", "DateInvoicePaymentDue"}
                        Copy(Name) = I(Name)
                    Next
                    Done.Add(CStr(I("Item")) & " recreated")
                End If
                Dim Entry As DataRow = OwnerAccountEntryOf(CInt(I("ID")))
                If Entry IsNot Nothing AndAlso CBool(R("CreditOwnerAccount")) Then
                    Store.AddEscrowTransaction(CInt(Entry("PropertyID")), UserID, Date.Today, CInt(Entry("Category")), CStr(Entry("Description")), CDec(Entry("Debit")), CInt(Entry("ContactID")), 5)
                    Done.Add(CStr(I("Item")) & " credited to the owner account")
                End If
                If Entry IsNot Nothing AndAlso CBool(R("DeleteFromOwnerAccount")) Then
                    If CBool(R("InOwnerAccountClosedMonth")) Then
                        Done.Add(CStr(I("Item")) & " not deleted from the owner account: its month is closed")
                    Else
                        Entry.Delete()
                        Done.Add(CStr(I("Item")) & " deleted from the owner account")
                    End If
                End If
                If CBool(R("DeleteBill")) Then
                    Done.Add(CStr(I("Item")) & " deleted")
                    I.Delete()
                ElseIf CBool(R("VoidBill")) Then
                    I("InvoicePaid") = False
                    I("CheckNumber") = ""
                    I("Void") = True
                    Done.Add(CStr(I("Item")) & " voided")
                End If
            Next
            Store.Save()
            Return String.Join(vbNewLine, Done)
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes the scanned invoice of a bill (and from its owner-account entry). "" when removed.
    ''' </summary>
    Public Function DeleteInvoiceScan(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceRowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim I As DataRow = Store.InvoiceOf(MCUserID, InvoiceRowID)
            If I Is Nothing Then Return "There is no bill with ID " & InvoiceRowID
            If CStr(I("ImageURL")) = "" Then Return "There is no scanned invoice / receipt for this item"
            I("ImageURL") = ""
            Dim Entry As DataRow = OwnerAccountEntryOf(InvoiceRowID)
            If Entry IsNot Nothing Then Entry("ImageURL") = ""
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Invoice batches and owner checks"

    ''' <summary>
    ''' The properties the company sees for a batch of a vendor's invoices (Properties: ID,
    ''' MCPropertyName, Added 0, today's owner-account balance and, where the property has an
    ''' account with the vendor, its AccountReference and owner-account CategoryID).
    ''' </summary>
    Public Function GetPropertyListForBatchInvoices(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName:String Added:Int32 AccountReference:String CategoryID:Int32 TodaysBalance:Decimal")
            For Each P As DataRow In Store.PropertiesOf(MCUserID)
                Dim Account As DataRow = Store.Table("SecurePropertyDetails").Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("PropertyID")) = CInt(P("ID")) AndAlso CInt(S("ContactID")) = ContactID)
                Result.Rows.Add(P("ID"), Store.NameOfProperty(P), 0, If(Account Is Nothing, "", Account("AccountReference")), If(Account Is Nothing, 0, Account("CategoryID")),
                                Store.EscrowBalance(CInt(P("ID")), Date.Today))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a bill per row of the batch (InvoiceList: the property, invoice and account numbers,
    ''' amount, dates, vendor, category, description) as a new invoice batch; FlagAsPaid marks them
    ''' paid today by check CheckNumber; rows with SendToOwnerAccount are also charged to the owner
    ''' account on their OwnerAccountStatementDate. "" when all were added, else what was not.
    ''' </summary>
    Public Function AddInvoiceBatch(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal ds As DataSet, ByVal CheckNumber As String, ByVal FlagAsPaid As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Return "You need to add at least 1 property in to the list to process"
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim BatchID As Integer = LastBatchOf(UserID) + 1
            Dim Errors As New List(Of String)
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                Dim P As DataRow = Nothing
                If Not Properties.TryGetValue(CInt(R("PropertyID")), P) Then
                    Errors.Add("There is no property with ID " & CInt(R("PropertyID")))
                    Continue For
                End If
                Dim Vendor As DataRow = Store.ContactOf(UserID, CInt(R("ContactID")))
                Dim I As DataRow = Store.AddInvoice(UserID, CInt(P("ID")), StaffID)
                I("BatchID") = BatchID
                I("InvoiceNumber") = R("InvoiceNumber").ToString
                I("AccountReferenceNumber") = R("AccountNumber").ToString
                I("Amount") = If(IsDBNull(R("Amount")), 0D, R("Amount"))
                I("DateInvoiceReceived") = R("InvoiceReceivedDate")
                I("DateInvoicePaymentDue") = R("InvoiceDueDate")
                I("ContactID") = R("ContactID")
                I("CategoryID") = If(IsDBNull(R("CategoryID")), 0, R("CategoryID"))
                I("Item") = If(R("Description").ToString.Trim <> "", R("Description").ToString.Trim, If(Vendor Is Nothing, "", CStr(Vendor("FileAs"))))
                I("CheckPayableTo") = If(Vendor Is Nothing, "", CStr(Vendor("CheckPayableTo")))
                If FlagAsPaid Then
                    I("InvoicePaid") = True
                    I("DateInvoicePaid") = Date.Today
                    I("CheckNumber") = If(CheckNumber, "")
                    I("PaymentMethod") = "Check"
                End If
                If Not IsDBNull(R("SendToOwnerAccount")) AndAlso CInt(R("SendToOwnerAccount")) <> 0 Then
                    Dim StatementDate As Date = CDate(R("OwnerAccountStatementDate"))
                    Dim Finalized As String = Store.FinalizedError(P, StatementDate)
                    If Finalized <> "" Then
                        Errors.Add(Store.NameOfProperty(P) & ": " & Finalized)
                    Else
                        ChargeToOwnerAccount(I, StaffID, StatementDate)
                    End If
                End If
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

    ''' <summary>
    ''' For each selected row of the owner payments (Properties: PropertyID, CheckPayableTo,
    ''' AmountToPayOwner above 0, CheckNumber) a bill paid today by that check and the same amount
    ''' debited from the property's owner account. "" when all were done, else what was not.
    ''' </summary>
    Public Function CreateBillsFromOwnerChecksAndDeductFromOwnerAccount(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffUserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Errors As New List(Of String)
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState = DataRowState.Deleted OrElse IsDBNull(R("Selected")) OrElse Not CBool(R("Selected")) Then Continue For
                Dim Amount As Decimal = If(IsDBNull(R("AmountToPayOwner")), 0D, CDec(R("AmountToPayOwner")))
                If Amount <= 0 Then Continue For
                Dim P As DataRow = Nothing
                If Not Properties.TryGetValue(CInt(R("PropertyID")), P) Then
                    Errors.Add("There is no property with ID " & CInt(R("PropertyID")))
                    Continue For
                End If
                Dim Finalized As String = Store.FinalizedError(P, Date.Today)
                If Finalized <> "" Then
                    Errors.Add(Store.NameOfProperty(P) & ": " & Finalized)
                    Continue For
                End If
                Dim CheckNumber As String = If(IsDBNull(R("CheckNumber")), "", R("CheckNumber").ToString)
                Dim I As DataRow = Store.AddInvoice(UserID, CInt(P("ID")), StaffUserID)
                I("Item") = "Owner payment"
                I("CheckPayableTo") = R("CheckPayableTo").ToString
                I("Amount") = Amount
                I("DateInvoiceReceived") = Date.Today
                I("DateInvoicePaymentDue") = Date.Today
                I("DateInvoicePaid") = Date.Today
                I("InvoicePaid") = True
                I("CheckNumber") = CheckNumber
                I("PaymentMethod") = "Check"
                Store.AddEscrowTransaction(CInt(P("ID")), StaffUserID, Date.Today, 0, "Owner payment" & If(CheckNumber <> "", " check # " & CheckNumber, ""), -Amount, 0, 5)("InvoiceRowID") = I("ID")
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

#End Region

#Region "Accounting module"

    ''' <summary>
    ''' The company's accounting-module settings (DisbursementRule, AccountsExportType,
    ''' AccountsModuleStartDate).
    ''' </summary>
    Public Function GetAccountModuleSettings(ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim Result As DataTable = Store.Table("AccountModuleSettings").Clone
            Result.Rows.Add(Store.SettingsRowOf("AccountModuleSettings", UserID).ItemArray)
            Return Pack(Result)
        End SyncLock
    End Function

    Public Function SaveAccountModuleSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Return ""
            Dim Row As DataRow = Store.SettingsRowOf("AccountModuleSettings", UserID)
            DataStore.CopyValues(ds.Tables(0).Rows(0), Row)
            Row("MCUserID") = UserID
            If Row.RowState = DataRowState.Detached Then Store.Table("AccountModuleSettings").Rows.Add(Row)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's bills paid from StartDate to EndDate for the QuickBooks export (Account: the
    ''' owner-account category; with payee, property, item and invoice number).
    ''' </summary>
    Public Function QBExport_Invoices(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = NewTable("Invoices", "ID:Int32 DateInvoicePaid:DateTime CheckNumber:String Payee:String MCPropertyName:String Item:String InvoiceNumber:String Account:String Amount:Decimal")
            Dim Bills = Store.Table("Invoices").Rows.Cast(Of DataRow).Where(Function(I) CInt(I("MCUserID")) = UserID AndAlso CBool(I("InvoicePaid")) AndAlso Not CBool(I("Void")) AndAlso
                                                                                        Properties.ContainsKey(CInt(I("PropertyID"))) AndAlso InRange(I("DateInvoicePaid"), StartDate, EndDate))
            For Each I As DataRow In Bills.OrderBy(Function(R) CDate(R("DateInvoicePaid"))).ThenBy(Function(R) CInt(R("ID")))
                Result.Rows.Add(I("ID"), I("DateInvoicePaid"), I("CheckNumber"), I("CheckPayableTo"), Store.NameOfProperty(Properties(CInt(I("PropertyID")))), I("Item"), I("InvoiceNumber"),
                                Store.EscrowCategoryName(CInt(I("CategoryID"))), I("Amount"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The guest payments of the company's properties received from StartDate to EndDate (or,
    ''' GetAllNonExportedEntries, all not yet exported) for the QuickBooks deposit: Details the
    ''' guest, Reservation the booking, Account the property, PaymentType Payment or Security
    ''' Deposit, Exported with its export batch.
    ''' </summary>
    Public Function View_GuestPayments(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal GetAllNonExportedEntries As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = NewTable("GuestPayments", "ID:Int32 PaymentDate:DateTime Details:String Reservation:String Account:String Amount:Decimal PaymentType:String PaymentMethod:String Exported:Boolean ExportedBatchID:Int32")
            Dim Payments = Store.Table("GuestPayments").Rows.Cast(Of DataRow).Where(
                Function(G) Properties.ContainsKey(CInt(G("PropertyID"))) AndAlso If(GetAllNonExportedEntries, CInt(G("ExportedBatchID")) = 0, InRange(G("PaymentReceivedDate"), StartDate, EndDate)))
            For Each G As DataRow In Payments.OrderBy(Function(R) DateOf(R("PaymentReceivedDate"))).ThenBy(Function(R) CInt(R("ID")))
                Dim B As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CInt(G("BookingID")))
                Dim Guest As String = If(B Is Nothing, "", CStr(B("Name")))
                Dim P As DataRow = Properties(CInt(G("PropertyID")))
                Result.Rows.Add(G("ID"), G("PaymentReceivedDate"), (Guest & " " & CStr(G("Description"))).Trim,
                                If(B Is Nothing, "", "Booking " & CStr(B("ID")) & " " & Guest & " " & Format(B("DateFrom"), "dd MMM yyyy")).Trim, Store.NameOfProperty(P), G("C1Amount"),
                                If(CInt(G("PaymentType")) = 1, "Security Deposit", "Payment"), G("PaymentMethod"), CInt(G("ExportedBatchID")) > 0, G("ExportedBatchID"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Starts a new export batch of the company; its ID.
    ''' </summary>
    Public Function AccountsModuleCreateNewBatch(ByVal Username As String, ByVal password As String, ByVal UserID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, password, UserID)
            Dim Batches As DataTable = Store.Table("AccountsModuleBatches")
            Dim ID As Integer = Store.NewID(Batches)
            Batches.Rows.Add(ID, UserID, Date.Now)
            Store.Save()
            Return ID
        End SyncLock
    End Function

    ''' <summary>
    ''' Flags the guest payments (GP: their IDs) exported in the company's batch BatchID as the
    ''' QuickBooks deposit QuickBooksRef. "" when all were flagged.
    ''' </summary>
    Public Function Export_GuestPayments(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BatchID As Integer, ByVal GP() As Integer, ByVal QuickBooksRef As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If Not Store.Table("AccountsModuleBatches").Rows.Cast(Of DataRow).Any(Function(B) CInt(B("ID")) = BatchID AndAlso CInt(B("MCUserID")) = UserID) Then Return "There is no export batch with ID " & BatchID
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Errors As New List(Of String)
            For Each ID As Integer In If(GP, New Integer() {})
                Dim G As DataRow = Store.Table("GuestPayments").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = ID AndAlso Properties.ContainsKey(CInt(R("PropertyID"))))
                If G Is Nothing Then
                    Errors.Add("There is no guest payment with ID " & ID)
                    Continue For
                End If
                G("ExportedBatchID") = BatchID
                G("QuickBooksRef") = If(QuickBooksRef, "")
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

#End Region

#Region "Sales and tourist tax"

    ''' <summary>
    ''' Which date the tax report picks bookings by: -1 departure, 0 arrival (the company's
    ''' TaxReportsBasedOnDepartureDate setting).
    ''' </summary>
    Public Function GetTaxReportDateMethod(ByVal MCUserID As Integer) As Integer
        SyncLock Store.Lock
            Return If(CBool(Store.SettingsRowOf("MCSettings", MCUserID)("TaxReportsBasedOnDepartureDate")), -1, 0)
        End SyncLock
    End Function

    ''' <summary>
    ''' The tax region of a property: the company's region of the property's Location, or Nothing.
    ''' </summary>
    Private Function TaxRegionOf(ByVal MCUserID As Integer, ByVal P As DataRow) As DataRow
        Return Store.Table("TaxRegions").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("MCUserID")) = MCUserID AndAlso String.Equals(CStr(R("Location")).Trim, CStr(P("Location")).Trim, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' A booking's three taxes: its base rent at the rates of its property's tax region (none for a
    ''' tax-exempt booking category or a property outside the regions), with the rates.
    ''' </summary>
    Private Function TaxesOf(ByVal MCUserID As Integer, ByVal B As DataRow, ByVal P As DataRow) As Decimal()
        Dim Region As DataRow = TaxRegionOf(MCUserID, P)
        Dim Category As DataRow = Store.Table("BookingCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(B("BookingCategory")))
        If Region Is Nothing OrElse (Category IsNot Nothing AndAlso CBool(Category("TaxExempt"))) Then Return New Decimal() {0D, 0D, 0D, 0D, 0D, 0D}
        Dim Rates() As Decimal = {CDec(Region("SalesTaxRate")), CDec(Region("TouristTaxRate")), CDec(Region("OtherTaxRate"))}
        Dim Base As Decimal = CDec(B("BaseRentalAmount"))
        Return New Decimal() {Math.Round(Base * Rates(0) / 100D, 2), Math.Round(Base * Rates(1) / 100D, 2), Math.Round(Base * Rates(2) / 100D, 2), Rates(0), Rates(1), Rates(2)}
    End Function

    ''' <summary>
    ''' The company's bookings (not quotes or cancelled ones) whose arrival or, by the date method,
    ''' departure lies in the range (DateRange 2 previous month, 1 current month, 0 the last three
    ''' months up to the end of this one), with the tax due on each (table TaxReport; ID is the
    ''' booking's, UserID the owner's; the flags as -1 and 0).
    ''' </summary>
    Public Function GetMCTaxReport(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal DateRange As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim ThisMonth As New Date(Date.Today.Year, Date.Today.Month, 1)
            Dim StartDate As Date = If(DateRange = 2, ThisMonth.AddMonths(-1), If(DateRange = 1, ThisMonth, ThisMonth.AddMonths(-2)))
            Dim EndDate As Date = If(DateRange = 2, ThisMonth.AddDays(-1), ThisMonth.AddMonths(1).AddDays(-1))
            Dim ByDeparture As Boolean = CBool(Store.SettingsRowOf("MCSettings", MCUserID)("TaxReportsBasedOnDepartureDate"))
            Dim Result As DataTable = NewTable("TaxReport", "ID:Int32 PropertyID:Int32 UserID:Int32 Location:String MCPropertyName:String TaxReportDate:DateTime DateFrom:DateTime DateTo:DateTime " &
                                                            "Days:Int32 Name:String Code:String SupersiteAgent:String Referrer:String BaseRate:Decimal SalesTax:Decimal TouristTax:Decimal " &
                                                            "OtherTax:Decimal TotalCharge:Decimal TaxEnteredIntoEscrow:Int32 SalesTaxRate:Decimal TouristTaxRate:Decimal OtherTaxRate:Decimal " &
                                                            "TotalTaxRate:Decimal PaidByTO:Int32 OwnerBooking:Int32")
            Dim Bookings = Store.BookingsOf(MCUserID).Where(Function(X) Not CBool(X.Key("IsQuote")) AndAlso Not CBool(X.Key("Cancelled")) AndAlso
                                                                        InRange(X.Key(If(ByDeparture, "DateTo", "DateFrom")), StartDate, EndDate))
            For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings.OrderBy(Function(Y) CDate(Y.Key("DateFrom"))).ThenBy(Function(Y) CInt(Y.Key("ID")))
                Dim B As DataRow = X.Key
                Dim P As DataRow = X.Value
                Dim Taxes() As Decimal = TaxesOf(MCUserID, B, P)
                Dim Category As DataRow = Store.Table("BookingCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(B("BookingCategory")))
                Dim Agent As DataRow = Store.UserByID(CInt(B("BookingAgentUserID")))
                Result.Rows.Add(B("ID"), P("ID"), P("UserID"), P("Location"), Store.NameOfProperty(P), B("TaxReportDate"), B("DateFrom"), B("DateTo"),
                                (CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).Days, B("Name"), If(Category Is Nothing, "", Category("Code")),
                                If(Agent Is Nothing, "", Agent("mcname")), B("Referrer"), B("BaseRentalAmount"), Taxes(0), Taxes(1), Taxes(2), B("TotalCharge"),
                                If(CBool(B("TaxEnteredIntoEscrow")), -1, 0), Taxes(3), Taxes(4), Taxes(5), Taxes(3) + Taxes(4) + Taxes(5),
                                If(CBool(B("PaidByTO")), -1, 0), If(CBool(B("OwnerBooking")), -1, 0))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Debits a booking's taxes from its property's owner account on the arrival date (one entry
    ''' per tax, named with the company's name for it) and marks them entered. "" when done.
    ''' </summary>
    Public Function AddTaxToEscrow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal ArrivalDate As Date, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim X As KeyValuePair(Of DataRow, DataRow) = Store.BookingsOf(MCUserID).FirstOrDefault(Function(Y) CInt(Y.Key("ID")) = BookingID AndAlso CInt(Y.Value("ID")) = PropertyID)
            If X.Key Is Nothing Then Return "There is no booking with ID " & BookingID
            Dim Result As String = EnterTaxes(MCUserID, StaffID, X.Key, X.Value, GuestName, ArrivalDate, New Decimal() {SalesTax, TouristTax, OtherTax})
            Store.Save()
            Return Result
        End SyncLock
    End Function

    Private Function EnterTaxes(ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal B As DataRow, ByVal P As DataRow, ByVal GuestName As String, ByVal ArrivalDate As Date, ByVal Taxes() As Decimal) As String
        If CBool(B("TaxEnteredIntoEscrow")) Then Return "The tax of " & GuestName & "'s booking is already in the owner account."
        Dim Finalized As String = Store.FinalizedError(P, ArrivalDate)
        If Finalized <> "" Then Return Finalized
        Dim Settings As DataRow = Store.SettingsRowOf("MCSettings", MCUserID)
        Dim Names() As String = {CStr(Settings("SalesTaxName")), CStr(Settings("TouristTaxName")), CStr(Settings("OtherTaxName"))}
        For Index As Integer = 0 To 2
            If Taxes(Index) = 0D Then Continue For
            Store.AddEscrowTransaction(CInt(P("ID")), StaffID, ArrivalDate, 0, Left(Names(Index) & " - " & GuestName & " " & Format(ArrivalDate, "dd MMM yyyy"), 90), -Taxes(Index), 0, 5)("BookingID") = B("ID")
        Next
        B("TaxEnteredIntoEscrow") = True
        Return ""
    End Function

    ''' <summary>
    ''' Enters the taxes of all the company's bookings (not quotes or cancelled ones) whose tax is
    ''' not yet in the owner accounts; "" when all were, else the bookings that could not be.
    ''' </summary>
    Public Function AddAllTaxDetailsToEscrow(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Errors As New List(Of String)
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(MCUserID).Where(Function(Y) Not CBool(Y.Key("IsQuote")) AndAlso Not CBool(Y.Key("Cancelled")) AndAlso Not CBool(Y.Key("TaxEnteredIntoEscrow")))
                Dim Taxes() As Decimal = TaxesOf(MCUserID, X.Key, X.Value)
                If Taxes(0) = 0D AndAlso Taxes(1) = 0D AndAlso Taxes(2) = 0D Then Continue For
                Dim Result As String = EnterTaxes(MCUserID, StaffID, X.Key, X.Value, CStr(X.Key("Name")), CDate(X.Key("DateFrom")).Date, Taxes)
                If Result <> "" Then Errors.Add(CStr(X.Key("Name")) & ": " & Result)
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's tax regions (TaxRegions: ID, Location and the rates).
    ''' </summary>
    Public Function GetScheduleATaxRegions(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Result As DataTable = Store.Table("TaxRegions").Clone
            For Each R As DataRow In Store.Table("TaxRegions").Rows.Cast(Of DataRow).Where(Function(T) CInt(T("MCUserID")) = MCUserID).OrderBy(Function(T) CStr(T("Location")))
                Result.Rows.Add(R.ItemArray)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves what the company calls its three taxes (RowID: the company's settings row). "" when saved.
    ''' </summary>
    Public Function SaveTaxLabels(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal Tax1Label As String, ByVal Tax2Label As String, ByVal Tax3Label As String, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Settings As DataRow = Store.SettingsRowOf("MCSettings", MCUserID)
            Settings("SalesTaxName") = If(Tax1Label, "").Trim
            Settings("TouristTaxName") = If(Tax2Label, "").Trim
            Settings("OtherTaxName") = If(Tax3Label, "").Trim
            If Settings.RowState = DataRowState.Detached Then Store.Table("MCSettings").Rows.Add(Settings)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The tax details of the owners of the company's properties (Owners), the countries of the
    ''' 1042 forms (CountryCodes: IRSCode, Country) and the company's own 1042 details with its
    ''' name, contact and address (User).
    ''' </summary>
    Public Function GetOwner1099Settings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim MC As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim Owners As DataTable = NewTable("Owners", "ID:Int32 FirstName:String LastName:String Username:String Address1:String Address2:String City:String State:String ZipCode:String " &
                                                         "Country:String CountryCode1042:String TINType:Int32 ITIN:String TINType1042:Int32")
            For Each OwnerID As Integer In Store.PropertiesOf(UserID).Select(Function(P) CInt(P("UserID"))).Where(Function(ID) ID <> UserID).Distinct.OrderBy(Function(ID) ID)
                Dim O As DataRow = Store.UserByID(OwnerID)
                If O Is Nothing Then Continue For
                Owners.Rows.Add(O("ID"), O("FirstName"), O("LastName"), O("UserName"), O("Address1"), O("Address2"), O("City"), O("State"), O("ZipCode"),
                                O("Country"), O("CountryCode1042"), O("TINType"), O("ITIN"), O("TINType1042"))
            Next
            Dim Countries As DataTable = Store.Table("CountryCodes1042").Copy
            Countries.TableName = "CountryCodes"
            Dim User As DataTable = NewTable("User", "ID:Int32 MCEIN1042:String MCEIN1042Type:Int32 MCName:String FirstName:String LastName:String FullName:String " &
                                                     "Address1:String Address2:String City:String State:String Country:String ZipCode:String")
            User.Rows.Add(MC("ID"), MC("MCEIN1042"), MC("MCEIN1042Type"), MC("mcname"), MC("FirstName"), MC("LastName"), (CStr(MC("FirstName")) & " " & CStr(MC("LastName"))).Trim,
                          MC("Address1"), MC("Address2"), MC("City"), MC("State"), MC("Country"), MC("ZipCode"))
            Return Pack(Owners, Countries, User)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed tax details of the company's owners (Owners) and its own 1042 details
    ''' (User). "" when saved.
    ''' </summary>
    Public Function SaveOwner1099Settings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Dim MC As DataRow = Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing Then Return ""
            Dim OwnerIDs As New HashSet(Of Integer)(Store.PropertiesOf(UserID).Select(Function(P) CInt(P("UserID"))).Where(Function(ID) ID <> UserID))
            If ds.Tables.Contains("Owners") Then
                For Each R As DataRow In ds.Tables("Owners").Rows
                    If R.RowState <> DataRowState.Modified Then Continue For
                    If Not OwnerIDs.Contains(CInt(R("ID"))) Then Return "There is no owner with ID " & CInt(R("ID"))
                    Dim O As DataRow = Store.UserByID(CInt(R("ID")))
                    For Each Name As String In {"Address1", "Address2", "City", "State", "ZipCode", "Country", "CountryCode1042", "TINType", "ITIN", "TINType1042"}
                        If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then O(Name) = R(Name)
                    Next
                Next
            End If
            If ds.Tables.Contains("User") Then
                For Each R As DataRow In ds.Tables("User").Rows
                    If R.RowState <> DataRowState.Modified Then Continue For
                    For Each Name As String In {"MCEIN1042", "MCEIN1042Type"}
                        If Not IsDBNull(R(Name)) Then MC(Name) = R(Name)
                    Next
                Next
            End If
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed override amounts of the 1099 / 1042 report (Properties: PropertyID,
    ''' ReportYear, OverrideAmount; null removes the override). "" when saved.
    ''' </summary>
    Public Function Save1099And1042OverrideAmounts(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds1099 As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds1099 Is Nothing OrElse ds1099.Tables.Count = 0 Then Return ""
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(UserID)
            Dim Stored1099 As DataTable = Store.Table("Overrides1099")
            For Each R As DataRow In ds1099.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                If Not R.Table.Columns.Contains("ReportYear") Then Return "The report year is missing."
                Dim PropertyID As Integer = CInt(R("PropertyID"))
                Dim ReportYear As Integer = CInt(R("ReportYear"))
                If Not Properties.Any(Function(P) CInt(P("ID")) = PropertyID) Then Return "There is no property with ID " & PropertyID
                Dim Stored As DataRow = Stored1099.Rows.Cast(Of DataRow).FirstOrDefault(Function(O) CInt(O("PropertyID")) = PropertyID AndAlso CInt(O("ReportYear")) = ReportYear)
                If IsDBNull(R("OverrideAmount")) Then
                    If Stored IsNot Nothing Then Stored.Delete()
                ElseIf Stored Is Nothing Then
                    Stored1099.Rows.Add(PropertyID, ReportYear, R("OverrideAmount"))
                Else
                    Stored("OverrideAmount") = R("OverrideAmount")
                End If
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "E-mail templates and newsletters"

    ''' <summary>
    ''' All the company's templates with their category, subject and whether each is its default
    ''' quote template (what GetEmailTemplates gives for category 0).
    ''' </summary>
    Private Function AllEmailTemplates(ByVal UserID As Integer) As DataSet
        Dim Result As DataTable = NewTable("EmailTemplates", "ID:Int32 TemplateName:String TemplateCategory:Int32 Subject:String Default:Boolean")
        For Each R As DataRow In Store.Table("EmailTemplates").Rows.Cast(Of DataRow).Where(Function(T) CInt(T("MCUserID")) = UserID).OrderBy(Function(T) CStr(T("TemplateName")))
            Result.Rows.Add(R("ID"), R("TemplateName"), R("TemplateCategory"), R("Subject"), R("IsDefault"))
        Next
        Return Pack(Result)
    End Function

    Private Function TemplateOf(ByVal UserID As Integer, ByVal TemplateID As Integer) As DataRow
        Return Store.Table("EmailTemplates").Rows.Cast(Of DataRow).FirstOrDefault(Function(T) T.RowState <> DataRowState.Deleted AndAlso CInt(T("ID")) = TemplateID AndAlso CInt(T("MCUserID")) = UserID)
    End Function

    ''' <summary>
    ''' The template categories (TemplateCategories: ID, Category).
    ''' </summary>
    Public Function GetEmailTemplateCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = Store.Table("EmailTemplateCategories").Copy
            Result.TableName = "TemplateCategories"
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds an empty template of no category; its ID.
    ''' </summary>
    Public Function AddEmailTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateName As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If If(TemplateName, "").Trim = "" Then Return 0
            Dim Templates As DataTable = Store.Table("EmailTemplates")
            Dim R As DataRow = Templates.NewRow
            R("ID") = Store.NewID(Templates)
            R("MCUserID") = UserID
            R("TemplateName") = TemplateName.Trim
            Templates.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    Public Function DeleteEmailTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = TemplateOf(UserID, TemplateRowID)
            If R Is Nothing Then Return "There is no template with ID " & TemplateRowID
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed names, subjects and categories of the company's templates and removes the
    ''' deleted ones. "" when saved.
    ''' </summary>
    Public Function SaveEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                Dim Version As DataRowVersion = If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                If R.RowState <> DataRowState.Modified AndAlso R.RowState <> DataRowState.Deleted Then Continue For
                Dim T As DataRow = TemplateOf(UserID, CInt(R("ID", Version)))
                If T Is Nothing Then Return "There is no template with ID " & CInt(R("ID", Version))
                If R.RowState = DataRowState.Deleted Then
                    T.Delete()
                    Continue For
                End If
                For Each Name As String In {"TemplateName", "Subject", "TemplateCategory"}
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then T(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Makes a quote template (category 7) the company's default, the others not.
    ''' </summary>
    Public Function SetDefaultQuoteTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = TemplateOf(UserID, TemplateRowID)
            If R Is Nothing Then Return "There is no template with ID " & TemplateRowID
            If CInt(R("TemplateCategory")) <> 7 Then Return "Only a quote template can be the default quote template."
            For Each T As DataRow In Store.Table("EmailTemplates").Rows
                If T.RowState <> DataRowState.Deleted AndAlso CInt(T("MCUserID")) = UserID AndAlso CInt(T("TemplateCategory")) = 7 Then T("IsDefault") = T Is R
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function GetEmailTemplateHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer) As GetEmailTemplateHTMLResult
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = TemplateOf(UserID, TemplateID)
            If R Is Nothing Then Throw New Exception("There is no template with ID " & TemplateID)
            Return New GetEmailTemplateHTMLResult With {.TemplateHTML = CStr(R("Template")), .TemplateName = CStr(R("TemplateName")),
                                                        .TemplateCategory = CInt(R("TemplateCategory")), .TemplateEmailSubject = CStr(R("Subject"))}
        End SyncLock
    End Function

    Public Function SaveEmailTemplateHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal Template As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = TemplateOf(UserID, TemplateRowID)
            If R Is Nothing Then Return "There is no template with ID " & TemplateRowID
            R("Template") = If(Template, "")
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Sends a template: Test to EmailAddress alone; an owner statement (OwnerAccount: the
    ''' statement's HTML in place of [OwnerAccount], else after the text) to the owner of PropertyID;
    ''' otherwise to the template category's distribution list (1 the company's owners, 3 its staff
    ''' contacts, 5 past guests, 6 future guests). CopyToMC also sends it to the company. The tags
    ''' [FirstName], [LastName] and [MCCompanyName] take the recipient's and company's values. ""
    ''' when sent.
    ''' </summary>
    Public Function SendEmailTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer, ByVal Test As Boolean, ByVal EmailAddress As String, ByVal OwnerUserID As Integer, ByVal ContactID As Integer, ByVal BookingID As Integer, ByVal OwnerAccount As Boolean, ByVal OwnerAccountHTML As String, ByVal CopyToMC As Boolean, ByVal ReadReceipt As Boolean, ByVal DeliveryReceipt As Boolean, ByVal PropertyID As Integer) As String
        SyncLock Store.Lock
            Dim MC As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim T As DataRow = TemplateOf(UserID, TemplateID)
            If T Is Nothing Then Return "There is no template with ID " & TemplateID
            Dim Body As String = CStr(T("Template"))
            If OwnerAccount Then Body = If(Body.Contains("[OwnerAccount]"), Body.Replace("[OwnerAccount]", OwnerAccountHTML), Body & OwnerAccountHTML)

            ' Each recipient: address, first name, last name.
            Dim Recipients As New List(Of String())
            If Test Then
                If Not If(EmailAddress, "").Contains("@") Then Return "Enter the e-mail address to send the test to."
                Recipients.Add(New String() {EmailAddress.Trim, CStr(MC("FirstName")), CStr(MC("LastName"))})
            ElseIf OwnerAccount Then
                Dim P As DataRow = Store.PropertiesOf(UserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
                If P Is Nothing Then Return "There is no property with ID " & PropertyID
                Dim Owner As DataRow = Store.UserByID(CInt(P("UserID")))
                If Owner Is Nothing OrElse CStr(Owner("Email")) = "" Then Return "The owner of " & Store.NameOfProperty(P) & " has no e-mail address."
                Recipients.Add(New String() {CStr(Owner("Email")), CStr(Owner("FirstName")), CStr(Owner("LastName"))})
            Else
                Select Case CInt(T("TemplateCategory"))
                    Case 1
                        For Each OwnerID As Integer In Store.PropertiesOf(UserID).Select(Function(P) CInt(P("UserID"))).Where(Function(ID) ID <> UserID).Distinct
                            Dim Owner As DataRow = Store.UserByID(OwnerID)
                            If Owner IsNot Nothing AndAlso CStr(Owner("Email")) <> "" Then Recipients.Add(New String() {CStr(Owner("Email")), CStr(Owner("FirstName")), CStr(Owner("LastName"))})
                        Next
                    Case 3
                        For Each C As DataRow In Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = UserID AndAlso CInt(R("StaffMember")) <> 0 AndAlso CStr(R("EmailAddress")) <> "")
                            Recipients.Add(New String() {CStr(C("EmailAddress")), CStr(C("FirstName")), CStr(C("LastName"))})
                        Next
                    Case 5, 6
                        Dim Past As Boolean = CInt(T("TemplateCategory")) = 5
                        For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(UserID)
                            Dim B As DataRow = X.Key
                            If CBool(B("IsQuote")) OrElse CBool(B("Cancelled")) OrElse CStr(B("Email")) = "" Then Continue For
                            If If(Past, CDate(B("DateTo")).Date < Date.Today, CDate(B("DateFrom")).Date >= Date.Today) Then Recipients.Add(New String() {CStr(B("Email")), CStr(B("Name")), ""})
                        Next
                    Case Else
                        Return "You can not send this template to a distribution list"
                End Select
            End If
            If CopyToMC AndAlso CStr(MC("Email")) <> "" Then Recipients.Add(New String() {CStr(MC("Email")), CStr(MC("FirstName")), CStr(MC("LastName"))})

            For Each Recipient As String() In Recipients.GroupBy(Function(R) R(0).ToLowerInvariant).Select(Function(G) G.First)
                Dim Fill = Function(Text As String) Text.Replace("[FirstName]", Recipient(1)).Replace("[LastName]", Recipient(2)).Replace("[MCCompanyName]", CStr(MC("mcname")))
                Store.AddEmail(UserID, Recipient(0), Fill(CStr(T("Subject"))), Fill(Body))
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Owner-account extras"

    ''' <summary>
    ''' The header of a property's owner statement: the company's logo, statement header and footer
    ''' and the owner's name and address.
    ''' </summary>
    Public Function GetEscrowReportHeaders(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As strucEscrowReportHeaders
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim P As DataRow = Store.PropertiesOf(UserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P Is Nothing Then Throw New Exception("There is no property with ID " & PropertyID)
            Dim Company As Integer = If(CInt(P("MCUserID")) > 0, CInt(P("MCUserID")), CInt(P("UserID")))
            Dim Settings As DataRow = Store.SettingsRowOf("MCSettings", Company)
            Dim Owner As DataRow = Store.UserByID(CInt(P("UserID")))
            Dim Lines As New List(Of String)
            If Owner IsNot Nothing Then
                Lines.Add((CStr(Owner("FirstName")) & " " & CStr(Owner("LastName"))).Trim)
                Lines.AddRange({CStr(Owner("Address1")), CStr(Owner("Address2")), CStr(Owner("City")), (CStr(Owner("State")) & " " & CStr(Owner("ZipCode"))).Trim, CStr(Owner("Country"))})
            End If
            Return New strucEscrowReportHeaders With {.LogoURL = CStr(Store.ManagingAccount(User)("BrandedLogoURL")), .HeaderText = CStr(Settings("OwnerStatementHeader")),
                                                      .FooterText = CStr(Settings("OwnerStatementFooter")), .OwnerNameAddress = String.Join(vbNewLine, Lines.Where(Function(L) L.Trim <> ""))}
        End SyncLock
    End Function

    ''' <summary>
    ''' The properties whose owners' statements of a month can be e-mailed: the company's properties
    ''' of owners with an e-mail address (ID, MCPropertyName, OwnerName, Email).
    ''' </summary>
    Public Function GetOwnerAccountPropertyListToEmailAllOwners(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MonthEndMonth As Integer, ByVal MonthEndYear As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName:String OwnerName:String Email:String")
            For Each P As DataRow In Store.PropertiesOf(UserID).Where(Function(R) CInt(R("UserID")) <> UserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Dim Owner As DataRow = Store.UserByID(CInt(P("UserID")))
                If Owner IsNot Nothing AndAlso CStr(Owner("Email")) <> "" Then Result.Rows.Add(P("ID"), Store.NameOfProperty(P), Store.OwnerNameOf(P), Owner("Email"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' What a recurring charge has charged to the owner accounts (DateProcessed, PropertyID,
    ''' MCPropertyName, Amount), latest first.
    ''' </summary>
    Public Function GetRecurringEscrowPaymentsLog(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RecurringChargeID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = NewTable("Log", "DateProcessed:DateTime PropertyID:Int32 MCPropertyName:String Amount:Decimal")
            Dim Entries = Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(E) CInt(E("RecurringPaymentID")) = RecurringChargeID AndAlso Properties.ContainsKey(CInt(E("PropertyID"))))
            For Each E As DataRow In Entries.OrderByDescending(Function(R) DateOf(R("StatementDate"))).ThenBy(Function(R) CInt(R("PropertyID")))
                Result.Rows.Add(E("StatementDate"), E("PropertyID"), Store.NameOfProperty(Properties(CInt(E("PropertyID")))), CDec(E("Credit")) - CDec(E("Debit")))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

End Class

''' <summary>
''' A template's HTML with its name, category and subject.
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Class GetEmailTemplateHTMLResult
    Public TemplateHTML As String
    Public TemplateName As String
    Public TemplateCategory As Integer
    Public TemplateEmailSubject As String
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucEscrowReportHeaders
    Public LogoURL As String
    Public HeaderText As String
    Public FooterText As String
    Public OwnerNameAddress As String
End Class
