' Stands in for 001's web service: the tables of the OwnerAccounts job area.

Partial Public Class DataStore

    ''' <summary>
    ''' What the owner-account operations read beyond the columns above: each entry's payment method
    ''' (the Add Payment dialog's list: 0 Credit Card to 5 Not Specified), what it came from and the
    ''' invoice scan the owner may see; the company's recurring charges (ApplyToAllProperties -1 or
    ''' 0, the months they are processed automatically in) and the properties each is charged to.
    ''' </summary>
    Private Sub CreateOwnerAccountsAreaTables()
        Dim T As DataTable

        T = Define("EscrowTransactions")
        For Each Name As String In {"PaymentMethod", "RecurringPaymentID", "CleanID", "InvoiceRowID", "WorkOrderID"}
            Column(T, Name, GetType(Integer), 0)
        Next
        Column(T, "AllowOwnerToViewInvoice", GetType(Boolean), False)
        Column(T, "ImageURL", GetType(String), "")

        T = Define("EscrowRecurringPayments")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "ContactID", GetType(Integer), 0)
        Column(T, "DefaultAmount", GetType(Decimal), 0D)
        Column(T, "Description", GetType(String), "")
        Column(T, "EscrowCategory", GetType(Integer), 0)
        Column(T, "ApplyToAllProperties", GetType(Integer), 0)
        Column(T, "DayOfMonth", GetType(Integer), 1)
        Column(T, "AutoProcessEnabled", GetType(Boolean), False)
        For Each Name As String In MonthColumns
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "DateLastProcessed", GetType(Date))

        T = Define("EscrowRecurringPaymentsProperties")
        Column(T, "ID", GetType(Integer))
        Column(T, "EscrowRecurringPaymentsID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer), 0)
        Column(T, "Amount", GetType(Decimal), 0D)
    End Sub

    Public Shared ReadOnly MonthColumns() As String = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}

    ''' <summary>
    ''' Why an owner-account entry of a property can't be dated on this day: its month is finalized
    ''' (on or before the property's last month end); "" when it can.
    ''' </summary>
    Public Function FinalizedError(ByVal P As DataRow, ByVal StatementDate As Date) As String
        If IsDBNull(P("LastMonthEnd")) OrElse StatementDate.Date > CDate(P("LastMonthEnd")).Date Then Return ""
        Return "You can not date a transaction " & Format(StatementDate, "dd MMMM yyyy") & " because " & Format(StatementDate, "MMMM yyyy") & " has already been finalized."
    End Function

    ''' <summary>
    ''' Adds an entry to a property's owner account: a positive amount as a credit, a negative one as
    ''' a debit.
    ''' </summary>
    Public Function AddEscrowTransaction(ByVal PropertyID As Integer, ByVal StaffID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal PaymentMethod As Integer) As DataRow
        Dim Escrow As DataTable = Table("EscrowTransactions")
        Dim E As DataRow = Escrow.NewRow
        E("ID") = NewID(Escrow)
        E("PropertyID") = PropertyID
        E("StaffID") = StaffID
        E("StatementDate") = StatementDate.Date
        E("Category") = Category
        E("Description") = Description
        E("Credit") = If(Amount > 0, Amount, 0D)
        E("Debit") = If(Amount < 0, -Amount, 0D)
        E("ContactID") = ContactID
        E("PaymentMethod") = PaymentMethod
        Escrow.Rows.Add(E)
        Return E
    End Function

End Class
