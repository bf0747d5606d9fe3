' Stands in for 001's web service: the tables of the accounting job area (bills and assets, checks, invoice batches, owner payments, QuickBooks).

Partial Public Class DataStore

    ''' <summary>
    ''' The company's bills and assets (Invoices: an asset carries its warranty; a paid bill its
    ''' check number and payment date; BatchID the invoice batch it came in, 0 for none; Void a bill
    ''' voided after payment), its accounts-module settings and export batches, what was exported of
    ''' the guest payments, the e-mail template categories with the company's default quote template,
    ''' which bookings' taxes are in the owner accounts, and the company's and owners' 1042 details.
    ''' </summary>
    Private Sub CreateAccountingAreaTables()
        Dim T As DataTable

        T = Define("Invoices")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "StaffID", GetType(Integer), 0)
        For Each Name As String In {"InvoiceNumber", "Item", "AccountReferenceNumber", "ItemSerialNumber", "Comments", "CheckNumber", "CheckPayableTo", "PaymentMethod", "ImageURL"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "CategoryID", GetType(Integer), 0)
        Column(T, "ContactID", GetType(Integer), 0)
        Column(T, "BatchID", GetType(Integer), 0)
        Column(T, "Amount", GetType(Decimal), 0D)
        For Each Name As String In {"IncludeWarrantyDetails", "InvoicePaid", "AllowOwnerToViewInvoice", "Void"}
            Column(T, Name, GetType(Boolean), False)
        Next
        For Each Name As String In {"WarrantyExpiryDate", "DateInvoiceReceived", "DateInvoicePaid", "DateInvoicePaymentDue", "DateAdded"}
            Column(T, Name, GetType(Date))
        Next

        T = Define("AccountModuleSettings")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "DisbursementRule", GetType(Integer), 0)
        Column(T, "AccountsExportType", GetType(Integer), 0)
        Column(T, "AccountsModuleStartDate", GetType(Date))

        T = Define("AccountsModuleBatches")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "DateCreated", GetType(Date))

        T = Define("GuestPayments")
        Column(T, "ExportedBatchID", GetType(Integer), 0)
        Column(T, "QuickBooksRef", GetType(String), "")

        T = Define("EmailTemplates")
        Column(T, "IsDefault", GetType(Boolean), False)

        ' The template categories every account has: who a template goes to.
        T = Define("EmailTemplateCategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "Category", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Category As Object() In {New Object() {1, "Owners"}, New Object() {3, "Staff"}, New Object() {5, "Past guests"}, New Object() {6, "Future guests"},
                                              New Object() {7, "Quotes"}, New Object() {10, "Guest booking confirmation"}, New Object() {11, "Owner booking confirmation"},
                                              New Object() {12, "Balance reminders"}}
                T.Rows.Add(Category)
            Next
        End If

        T = Define("Bookings")
        Column(T, "TaxEnteredIntoEscrow", GetType(Boolean), False)

        T = Define("Users")
        Column(T, "MCEIN1042", GetType(String), "")
        Column(T, "MCEIN1042Type", GetType(Integer), 0)

        ' The countries of the 1042 forms by the IRS's codes.
        T = Define("CountryCodes1042")
        Column(T, "IRSCode", GetType(String), "")
        Column(T, "Country", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Country As String() In {New String() {"US", "United States"}, New String() {"CA", "Canada"}, New String() {"UK", "United Kingdom"},
                                             New String() {"EI", "Ireland"}, New String() {"GM", "Germany"}, New String() {"FR", "France"}, New String() {"SP", "Spain"},
                                             New String() {"IT", "Italy"}, New String() {"NL", "Netherlands"}, New String() {"MX", "Mexico"}}
                T.Rows.Add(Country)
            Next
        End If
    End Sub

    ''' <summary>
    ''' A bill or asset of the company, or Nothing.
    ''' </summary>
    Public Function InvoiceOf(ByVal MCUserID As Integer, ByVal InvoiceID As Integer) As DataRow
        Return Table("Invoices").Rows.Cast(Of DataRow).FirstOrDefault(Function(I) I.RowState <> DataRowState.Deleted AndAlso CInt(I("ID")) = InvoiceID AndAlso CInt(I("MCUserID")) = MCUserID)
    End Function

    ''' <summary>
    ''' Adds a bill or asset of a property; its row.
    ''' </summary>
    Public Function AddInvoice(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal StaffID As Integer) As DataRow
        Dim Invoices As DataTable = Table("Invoices")
        Dim I As DataRow = Invoices.NewRow
        I("ID") = NewID(Invoices)
        I("MCUserID") = MCUserID
        I("PropertyID") = PropertyID
        I("StaffID") = StaffID
        I("DateAdded") = Date.Now
        Invoices.Rows.Add(I)
        Return I
    End Function

End Class
