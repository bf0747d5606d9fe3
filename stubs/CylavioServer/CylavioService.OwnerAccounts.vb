' Stands in for the Cylavio web service: the owner-account operations of /Cylavio.asmx (statement,
' payments, edits, month end, recurring charges, categories).

Partial Public Class CylavioService

#Region "Owner accounts"

    Private Function EscrowCategoriesOf(ByVal MCUserID As Integer) As DataTable
        Dim Categories As DataTable = NewTable("EscrowCategories", "ID:Int32 MCUserID:Int32 Category:String")
        For Each C As DataRow In Store.Table("EscrowCategories").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID).OrderBy(Function(R) CStr(R("Category")))
            Categories.Rows.Add(C("ID"), C("MCUserID"), C("Category"))
        Next
        Return Categories
    End Function

    ''' <summary>
    ''' The company's contacts as a lookup (ID and name columns named as the caller's lists name
    ''' them), with 0 for no contact when NoContact is given.
    ''' </summary>
    Private Function ContactsOf(ByVal MCUserID As Integer, ByVal IDColumn As String, ByVal NameColumn As String, ByVal NoContact As String) As DataTable
        Dim Contacts As DataTable = NewTable("Contacts", IDColumn & ":Int32 " & NameColumn & ":String")
        If NoContact IsNot Nothing Then Contacts.Rows.Add(0, NoContact)
        For Each C As DataRow In Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID).OrderBy(Function(R) CStr(R("FileAs")))
            Contacts.Rows.Add(C("ID"), C("FileAs"))
        Next
        Return Contacts
    End Function

    ''' <summary>
    ''' The company's properties as a lookup (id, mcproperty), with 0 for all of them when AllName is
    ''' given.
    ''' </summary>
    Private Function PropertyLookupOf(ByVal MCUserID As Integer, ByVal AllName As String) As DataTable
        Dim Properties As DataTable = NewTable("Properties", "id:Int32 mcproperty:String")
        If AllName IsNot Nothing Then Properties.Rows.Add(0, AllName)
        For Each P As DataRow In Store.PropertiesOf(MCUserID).OrderBy(Function(R) Store.NameOfProperty(R))
            Properties.Rows.Add(P("ID"), Store.NameOfProperty(P))
        Next
        Return Properties
    End Function

    ''' <summary>
    ''' A property's owner account for a month (GetMonth 1-12) or a whole year (0): table Escrow (ID,
    ''' StatementDate, ContactID, Category, CategoryName, Description, Credit, Debit, RunningTotal
    ''' from the opening balance, PaymentMethod, AllowOwnerToViewInvoice, ImageURL; by date) with the
    ''' lookups Contacts, EscrowCategories and PaymentMethods, the balances before and after the
    ''' period and the property's last month end. MCUserID 0: the owner's view (OwnerUserID), asked by
    ''' the owner or the owner's company.
    ''' </summary>
    Public Function GetEscrowAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal GetMonth As Integer, ByVal GetYear As Integer) As strucEscrowAccount
        SyncLock Store.Lock
            Dim AccountID As Integer = If(MCUserID = 0, OwnerUserID, MCUserID)
            Store.SignedInFor(Username, Password, AccountID)
            Dim P As DataRow = PropertyOf(AccountID, PropertyID)
            Dim StartDate As New Date(GetYear, If(GetMonth = 0, 1, GetMonth), 1)
            Dim EndDate As Date = If(GetMonth = 0, New Date(GetYear, 12, 31), StartDate.AddMonths(1).AddDays(-1))

            Dim Result As New strucEscrowAccount With {.ErrorMessage = ""}
            If Not IsDBNull(P("LastMonthEnd")) Then Result.MonthEndDate = CDate(P("LastMonthEnd")).Date
            Result.OpeningBalance = Store.EscrowBalance(PropertyID, StartDate.AddDays(-1))
            Result.EndingBalance = Store.EscrowBalance(PropertyID, EndDate)
            Result.Balance = Result.EndingBalance
            Result.ShowAmountToOwnerOnStatement = CBool(P("ShowAmountToOwnerOnStatement"))

            Dim Account As DataTable = NewTable("Escrow", "ID:Int32 StatementDate:DateTime ContactID:Int32 Category:Int32 CategoryName:String Description:String Credit:Decimal Debit:Decimal " &
                                                          "RunningTotal:Decimal PaymentMethod:Int32 AllowOwnerToViewInvoice:Boolean ImageURL:String")
            Dim RunningTotal As Decimal = Result.OpeningBalance
            Dim Entries = Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(E) CInt(E("PropertyID")) = PropertyID AndAlso InRange(E("StatementDate"), StartDate, EndDate))
            For Each E As DataRow In Entries.OrderBy(Function(R) CDate(R("StatementDate"))).ThenBy(Function(R) CInt(R("ID")))
                RunningTotal += CDec(E("Credit")) - CDec(E("Debit"))
                Account.Rows.Add(E("ID"), E("StatementDate"), E("ContactID"), E("Category"), Store.EscrowCategoryName(CInt(E("Category"))), E("Description"), E("Credit"), E("Debit"),
                                 RunningTotal, E("PaymentMethod"), E("AllowOwnerToViewInvoice"), E("ImageURL"))
            Next
            Dim PaymentMethods As DataTable = NewTable("PaymentMethods", "ID:Int32 PaymentMethod:String")
            For Each Method As String In {"Credit Card", "Check", "Cash", "Wire", "Other", "Not Specified"}
                PaymentMethods.Rows.Add(PaymentMethods.Rows.Count, Method)
            Next
            Result.EscrowAccount = Pack(Account, ContactsOf(DataStore.CompanyOfProperty(P), "ID", "FileAs", Nothing), EscrowCategoriesOf(DataStore.CompanyOfProperty(P)), PaymentMethods)
            Return Result
        End SyncLock
    End Function

    ''' <summary>
    ''' The last month end of a property the signed-in account sees (MonthEndDate; none finalized:
    ''' the earliest date).
    ''' </summary>
    Public Function GetEscrowLastMonthEnd(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer) As strucEscrowAccount
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(Username, Password)
            Dim P As DataRow = PropertyOf(CInt(User("ID")), PropertyID)
            Dim Result As New strucEscrowAccount With {.ErrorMessage = ""}
            If Not IsDBNull(P("LastMonthEnd")) Then Result.MonthEndDate = CDate(P("LastMonthEnd")).Date
            Return Result
        End SyncLock
    End Function

    ''' <summary>
    ''' The minimum balance the owner keeps in a property's owner account.
    ''' </summary>
    Public Function GetOwnerMinimumEscrowBalance(ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer) As Decimal
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, OwnerUserID)
            Return CDec(PropertyOf(OwnerUserID, PropertyID)("MinOwnerAccountBalance"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The lists of the Add Payment dialog: Properties (id, mcproperty; 0 all properties), Contacts
    ''' (id, Contact; 0 none) and EscrowCategories (ID, Category).
    ''' </summary>
    Public Function GetEscrowAddPaymentDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return Pack(PropertyLookupOf(MCUserID, "All Properties"), ContactsOf(MCUserID, "id", "Contact", "No contact specified"), EscrowCategoriesOf(MCUserID))
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a payment to a property's owner account (a negative amount is a debit), noting what it
    ''' came from. "" when added.
    ''' </summary>
    Public Function EscrowAddPayment(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal CleanID As Integer, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal WorkOrderID As Integer, ByVal GuestPaymentID As Integer, ByVal PaymentMethod As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim P As DataRow = PropertyOf(MCUserID, PropertyID)
            If If(Description, "").Trim = "" Then Return "You must enter a description"
            Dim Finalized As String = Store.FinalizedError(P, StatementDate)
            If Finalized <> "" Then Return Finalized
            Dim E As DataRow = Store.AddEscrowTransaction(PropertyID, StaffID, StatementDate, Category, Description, Amount, ContactID, PaymentMethod)
            E("RecurringPaymentID") = RecurringPaymentID
            E("CleanID") = CleanID
            E("InvoiceRowID") = InvoiceRowID
            E("BookingID") = BookingID
            E("WorkOrderID") = WorkOrderID
            E("GuestPaymentID") = GuestPaymentID
            Store.AuditOwnerAccount(MCUserID, StaffID, "Insert", E)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds the payment to the owner account of every property the company sees; the properties whose
    ''' month is finalized are named in the result ("" when all were added).
    ''' </summary>
    Public Function EscrowAddPaymentToAllProperties(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal PaymentMethod As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            If If(Description, "").Trim = "" Then Return "You must enter a description"
            Dim Errors As New List(Of String)
            For Each P As DataRow In Store.PropertiesOf(MCUserID)
                Dim Finalized As String = Store.FinalizedError(P, StatementDate)
                If Finalized <> "" Then
                    Errors.Add(Store.NameOfProperty(P) & ": " & Finalized)
                    Continue For
                End If
                Store.AuditOwnerAccount(MCUserID, StaffID, "Insert", Store.AddEscrowTransaction(CInt(P("ID")), StaffID, StatementDate, Category, Description, Amount, ContactID, PaymentMethod))("RecurringPaymentID") = RecurringPaymentID
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed rows of a property's statement (table Escrow): edited date, category,
    ''' description, amounts, contact and payment method; deleted rows are removed. Entries in, or
    ''' moved into, a finalized month and rows with both a credit and a debit are refused. "" when
    ''' all were saved, else what was not.
    ''' </summary>
    Public Function EscrowUpdateTransactions(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal dsTransactions As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim P As DataRow = PropertyOf(UserID, PropertyID)
            If dsTransactions Is Nothing OrElse Not dsTransactions.Tables.Contains("Escrow") Then Return ""
            Dim Errors As New List(Of String)
            For Each R As DataRow In dsTransactions.Tables("Escrow").Rows
                If R.RowState <> DataRowState.Modified AndAlso R.RowState <> DataRowState.Deleted Then Continue For
                Dim Version As DataRowVersion = If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                Dim ID As Integer = CInt(R("ID", Version))
                Dim E As DataRow = Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = ID AndAlso CInt(X("PropertyID")) = PropertyID)
                If E Is Nothing Then
                    Errors.Add("There is no transaction with ID " & ID)
                    Continue For
                End If
                Dim Finalized As String = Store.FinalizedError(P, CDate(E("StatementDate")))
                If Finalized = "" AndAlso R.RowState = DataRowState.Modified Then Finalized = Store.FinalizedError(P, CDate(R("StatementDate")))
                If Finalized <> "" Then
                    Errors.Add(Finalized)
                    Continue For
                End If
                If R.RowState = DataRowState.Deleted Then
                    Store.AuditOwnerAccount(UserID, StaffID, "Delete", E)
                    E.Delete()
                    Continue For
                End If
                If CDec(R("Credit")) <> 0 AndAlso CDec(R("Debit")) <> 0 Then
                    Errors.Add(CStr(R("Description")) & ": Either the Credit or the Debit has to be Zero.")
                    Continue For
                End If
                E("StatementDate") = CDate(R("StatementDate")).Date
                E("Category") = R("Category")
                E("Description") = If(IsDBNull(R("Description")), "", R("Description"))
                E("Credit") = R("Credit")
                E("Debit") = R("Debit")
                E("ContactID") = R("ContactID")
                E("PaymentMethod") = R("PaymentMethod")
                E("StaffID") = StaffID
                Store.AuditOwnerAccount(UserID, StaffID, "Update", E)
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes an entry from a property's owner account unless its month is finalized.
    ''' </summary>
    Public Function EscrowDeleteTransaction(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal TransactionID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim P As DataRow = PropertyOf(UserID, PropertyID)
            Dim E As DataRow = Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("ID")) = TransactionID AndAlso CInt(X("PropertyID")) = PropertyID)
            If E Is Nothing Then Return "There is no transaction with ID " & TransactionID
            If Store.FinalizedError(P, CDate(E("StatementDate"))) <> "" Then Return "You can not delete this transaction because that month has been finalized"
            Store.AuditOwnerAccount(UserID, StaffID, "Delete", E)
            E.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Finalizes the owner account of a property (AllProperties: of every property the account
    ''' sees) to a month end; a property is never set back to an earlier one. "" when all were set.
    ''' </summary>
    Public Function SetEscrowMonthEnd(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal LoggedOnUserID As Integer, ByVal MonthEndDate As Date, ByVal AllProperties As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, LoggedOnUserID)
            Dim Properties As List(Of DataRow) = If(AllProperties, Store.PropertiesOf(LoggedOnUserID), New List(Of DataRow) From {PropertyOf(LoggedOnUserID, PropertyID)})
            Dim Errors As New List(Of String)
            For Each P As DataRow In Properties
                If Not IsDBNull(P("LastMonthEnd")) AndAlso CDate(P("LastMonthEnd")).Date >= MonthEndDate.Date Then
                    Errors.Add(Store.NameOfProperty(P) & " is already finalized to " & Format(CDate(P("LastMonthEnd")), "dd MMM yyyy"))
                    Continue For
                End If
                P("LastMonthEnd") = MonthEndDate.Date
            Next
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's owner-account categories (EscrowCategories: ID, MCUserID, Category).
    ''' </summary>
    Public Function GetEscrowCategories(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return Pack(EscrowCategoriesOf(MCUserID))
        End SyncLock
    End Function

#End Region

#Region "Recurring owner charges"

    ''' <summary>
    ''' The company's recurring charges (EscrowRecurringPayments), the properties each is charged to
    ''' with their amounts (EscrowRecurringPaymentsProperties) and the lookups Properties (id,
    ''' mcproperty), EscrowCategories and Contacts (id, Contact).
    ''' </summary>
    Public Function GetRecurringEscrowPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Payments As DataTable = Store.Table("EscrowRecurringPayments").Clone
            Dim IDs As New HashSet(Of Integer)
            For Each R As DataRow In Store.Table("EscrowRecurringPayments").Rows.Cast(Of DataRow).Where(Function(X) CInt(X("MCUserID")) = MCUserID).OrderBy(Function(X) CInt(X("ID")))
                Payments.ImportRow(R)
                IDs.Add(CInt(R("ID")))
            Next
            Dim PaymentProperties As DataTable = Store.Table("EscrowRecurringPaymentsProperties").Clone
            For Each R As DataRow In Store.Table("EscrowRecurringPaymentsProperties").Rows
                If IDs.Contains(CInt(R("EscrowRecurringPaymentsID"))) Then PaymentProperties.ImportRow(R)
            Next
            Return Pack(Payments, PaymentProperties, PropertyLookupOf(MCUserID, Nothing), EscrowCategoriesOf(MCUserID), ContactsOf(MCUserID, "id", "Contact", Nothing))
        End SyncLock
    End Function

    Private Function RecurringPaymentOf(ByVal MCUserID As Integer, ByVal PaymentID As Integer) As DataRow
        Return Store.Table("EscrowRecurringPayments").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = PaymentID AndAlso CInt(R("MCUserID")) = MCUserID)
    End Function

    ''' <summary>
    ''' Adds a recurring charge; its ID.
    ''' </summary>
    Public Function EscrowAddRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer, ByVal DefaultAmount As Decimal, ByVal Description As String, ByVal EscrowCategory As Integer, ByVal ApplyToAllProperties As Integer, ByVal DayOfMonth As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Payments As DataTable = Store.Table("EscrowRecurringPayments")
            Dim R As DataRow = Payments.NewRow
            R("ID") = Store.NewID(Payments)
            R("MCUserID") = UserID
            R("ContactID") = ContactID
            R("DefaultAmount") = DefaultAmount
            R("Description") = If(Description, "")
            R("EscrowCategory") = EscrowCategory
            R("ApplyToAllProperties") = ApplyToAllProperties
            R("DayOfMonth") = DayOfMonth
            Payments.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes a recurring charge with its property list.
    ''' </summary>
    Public Function EscrowDeleteRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PaymentID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim R As DataRow = RecurringPaymentOf(UserID, PaymentID)
            If R Is Nothing Then Return "There is no recurring charge with ID " & PaymentID
            For Each X As DataRow In Store.Table("EscrowRecurringPaymentsProperties").Rows.Cast(Of DataRow).Where(Function(Y) CInt(Y("EscrowRecurringPaymentsID")) = PaymentID).ToList
                X.Delete()
            Next
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed charges (EscrowRecurringPayments) and the added, changed and removed rows of
    ''' their property lists (EscrowRecurringPaymentsProperties). "" when saved.
    ''' </summary>
    Public Function EscrowUpdateRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPayments As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            If dsPayments Is Nothing Then Return ""
            If dsPayments.Tables.Contains("EscrowRecurringPayments") Then
                For Each R As DataRow In dsPayments.Tables("EscrowRecurringPayments").Rows
                    If R.RowState <> DataRowState.Modified Then Continue For
                    Dim Payment As DataRow = RecurringPaymentOf(UserID, CInt(R("ID")))
                    If Payment Is Nothing Then Return "There is no recurring charge with ID " & CInt(R("ID"))
                    For Each C As DataColumn In Payment.Table.Columns
                        If C.ColumnName = "ID" OrElse C.ColumnName = "MCUserID" OrElse Not R.Table.Columns.Contains(C.ColumnName) Then Continue For
                        Payment(C) = R(C.ColumnName)
                    Next
                Next
            End If
            If dsPayments.Tables.Contains("EscrowRecurringPaymentsProperties") Then
                For Each R As DataRow In dsPayments.Tables("EscrowRecurringPaymentsProperties").Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                    If RecurringPaymentOf(UserID, CInt(R("EscrowRecurringPaymentsID"))) Is Nothing Then Return "There is no recurring charge with ID " & CInt(R("EscrowRecurringPaymentsID"))
                Next
                Store.SaveRowsOfCompany("EscrowRecurringPaymentsProperties", UserID, dsPayments.Tables("EscrowRecurringPaymentsProperties"))
            End If
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Charges a recurring charge for a month (dteMonth 1-12) to the owner accounts of its properties
    ''' (ApplyToAllProperties: every property the company sees at the default amount; else its
    ''' property list at their amounts), dated on its day of the month, an amount as in
    ''' EscrowAddPayment. A property already charged for that month, or whose month is finalized, is
    ''' named in the result instead ("" when all were charged).
    ''' </summary>
    Public Function EscrowProcessRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal RecurringPaymentID As Integer, ByVal dteMonth As Integer, ByVal dteYear As Integer, ByVal AutoProcess As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Payment As DataRow = RecurringPaymentOf(MCUserID, RecurringPaymentID)
            If Payment Is Nothing Then Return "There is no recurring charge with ID " & RecurringPaymentID
            If dteMonth < 1 OrElse dteMonth > 12 Then Return "Select the month to charge."
            Dim Day As Integer = Math.Min(Math.Max(CInt(Payment("DayOfMonth")), 1), Date.DaysInMonth(dteYear, dteMonth))
            Dim StatementDate As New Date(dteYear, dteMonth, Day)

            Dim Charges As New List(Of KeyValuePair(Of DataRow, Decimal))
            If CInt(Payment("ApplyToAllProperties")) <> 0 Then
                For Each P As DataRow In Store.PropertiesOf(MCUserID)
                    Charges.Add(New KeyValuePair(Of DataRow, Decimal)(P, CDec(Payment("DefaultAmount"))))
                Next
            Else
                Dim Properties As List(Of DataRow) = Store.PropertiesOf(MCUserID)
                For Each X As DataRow In Store.Table("EscrowRecurringPaymentsProperties").Rows.Cast(Of DataRow).Where(Function(Y) CInt(Y("EscrowRecurringPaymentsID")) = RecurringPaymentID)
                    Dim P As DataRow = Properties.FirstOrDefault(Function(Y) CInt(Y("ID")) = CInt(X("PropertyID")))
                    If P IsNot Nothing Then Charges.Add(New KeyValuePair(Of DataRow, Decimal)(P, CDec(X("Amount"))))
                Next
            End If

            Dim Errors As New List(Of String)
            For Each Charge As KeyValuePair(Of DataRow, Decimal) In Charges
                Dim P As DataRow = Charge.Key
                Dim Finalized As String = Store.FinalizedError(P, StatementDate)
                If Finalized <> "" Then
                    Errors.Add(Store.NameOfProperty(P) & ": " & Finalized)
                    Continue For
                End If
                If Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Any(Function(E) CInt(E("PropertyID")) = CInt(P("ID")) AndAlso CInt(E("RecurringPaymentID")) = RecurringPaymentID AndAlso
                                                                               InRange(E("StatementDate"), New Date(dteYear, dteMonth, 1), StatementDate.AddDays(Date.DaysInMonth(dteYear, dteMonth) - Day))) Then
                    Errors.Add(Store.NameOfProperty(P) & ": already charged for " & Format(StatementDate, "MMMM yyyy"))
                    Continue For
                End If
                Store.AuditOwnerAccount(MCUserID, StaffID, "Insert", Store.AddEscrowTransaction(CInt(P("ID")), StaffID, StatementDate, CInt(Payment("EscrowCategory")), CStr(Payment("Description")), Charge.Value, CInt(Payment("ContactID")), 5))("RecurringPaymentID") = RecurringPaymentID
            Next
            Payment("DateLastProcessed") = Date.Now
            Store.Save()
            Return String.Join(vbNewLine, Errors)
        End SyncLock
    End Function

#End Region

End Class
