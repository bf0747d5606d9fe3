' Stands in for the Cylavio web service: the operations of its main endpoint /Cylavio.asmx
' (001_PelveNex's CylavioWS.Cylavio proxy, SOAP namespace http://cylavio.net/).
Imports System.Globalization

Public Class CylavioService

    Private ReadOnly Store As DataStore

    Public Sub New(ByVal Store As DataStore)
        Me.Store = Store
    End Sub

    ''' <summary>
    ''' The settings table: latestversion (the newest client version) and ExchangeRate.
    ''' </summary>
    Public Function GetSettings() As DataSet
        SyncLock Store.Lock
            Dim Ds As New DataSet
            Ds.Tables.Add(Store.Table("settings").Copy)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The logo URL of the account, or of its management company for a managed owner; "" for none.
    ''' </summary>
    Public Function GetBrandedLogo(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DomainName As String) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, LoggedOnUserID)
            Return CStr(Store.ManagingAccount(User)("BrandedLogoURL"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The website domain of the account, or of its management company for a managed owner.
    ''' </summary>
    Public Function GetDomainName(ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.UserByID(UserID)
            If User Is Nothing Then Return ""
            Return CStr(Store.ManagingAccount(User)("DomainName"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The Properties table of what the signed-in account sees (FetchUserID > 0: only that owner's),
    ''' with each owner's name in ownername.
    ''' </summary>
    Public Function GetPropertyList2(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal FetchUserID As Integer, ByVal XCO As Decimal, ByVal YCO As Decimal) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, LoggedOnUserID)
            Dim Properties As DataTable = Store.Table("Properties").Clone
            Properties.Columns.Add("ownername", GetType(String))
            For Each R As DataRow In Store.PropertiesOf(LoggedOnUserID)
                If FetchUserID > 0 AndAlso CInt(R("UserID")) <> FetchUserID Then Continue For
                Dim Row As DataRow = Properties.Rows.Add(R.ItemArray)
                Dim Owner As DataRow = Store.UserByID(CInt(R("UserID")))
                Row("ownername") = If(Owner Is Nothing, "", (CStr(Owner("FirstName")) & " " & CStr(Owner("LastName"))).Trim)
            Next
            Dim Ds As New DataSet
            Ds.Tables.Add(Properties)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The properties table holding the one property, when the signed-in account sees it.
    ''' </summary>
    Public Function GetPropertyDetails(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal WebApp As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Properties As DataTable = Store.Table("Properties").Clone
            Properties.TableName = "properties"
            For Each R As DataRow In Store.PropertiesOf(MCUserID)
                If CInt(R("ID")) = PropertyID Then Properties.Rows.Add(R.ItemArray)
            Next
            Dim Ds As New DataSet
            Ds.Tables.Add(Properties)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The code, symbol and English name of the property's currency.
    ''' </summary>
    Public Function GetCurrencies(ByVal PropertyID As Integer, ByVal UserID As Integer) As strucCurrency
        Dim Code As String = "USD"
        SyncLock Store.Lock
            For Each R As DataRow In Store.PropertiesOf(UserID)
                If CInt(R("ID")) = PropertyID AndAlso CStr(R("Currency")) <> "" Then Code = CStr(R("Currency")).ToUpperInvariant
            Next
        End SyncLock
        Dim Result As New strucCurrency With {.C1Code = Code, .C1Symbol = Code, .C1Name = Code}
        For Each Culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
            Dim Region As RegionInfo
            Try
                Region = New RegionInfo(Culture.Name)
            Catch ex As ArgumentException
                Continue For
            End Try
            If Region.ISOCurrencySymbol = Code Then
                Result.C1Symbol = Region.CurrencySymbol
                Result.C1Name = Region.CurrencyEnglishName
                Exit For
            End If
        Next
        Return Result
    End Function

#Region "Credit card payments"

    Private Shared ReadOnly CCStatusNames() As String = {"Pending", "Approved", "Authorized", "Declined", "Refunded"}
    Private Shared ReadOnly CCPaymentTypeNames() As String = {"Rental Payment", "Security Deposit", "Owner Payment"}

    ''' <summary>
    ''' The card payments on the properties the account sees, newest first, without the card details
    ''' (CreditCardPayments, with each property's name, its owner's and the booking's departure
    ''' date), and the lookups CCStatus (ID, Status) and ccPaymentTypes (ID, Type). XOwnerUserID is
    ''' not used.
    ''' </summary>
    Public Function GetCCPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal XOwnerUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Payments As DataTable = Store.Table("CCPayments").Clone
            Payments.TableName = "CreditCardPayments"
            For Each Secret As String In {"CardNumber", "ExpiryDate", "SecurityCode", "NameOnCard", "BAddress"}
                Payments.Columns.Remove(Secret)
            Next
            Payments.Columns.Add("DepartureDate", GetType(Date))
            Payments.Columns.Add("MCPropertyName", GetType(String))
            Payments.Columns.Add("OwnerName", GetType(String))

            Dim Properties As List(Of DataRow) = Store.PropertiesOf(MCUserID)
            Dim Rows = Store.Table("CCPayments").Rows.Cast(Of DataRow).Where(Function(R) Properties.Any(Function(P) CInt(P("ID")) = CInt(R("PropertyID"))))
            For Each R As DataRow In Rows.OrderByDescending(Function(P) If(IsDBNull(P("DateAdded")), Date.MinValue, CDate(P("DateAdded"))))
                Dim Row As DataRow = Payments.NewRow
                For Each C As DataColumn In Payments.Columns
                    If R.Table.Columns.Contains(C.ColumnName) Then Row(C) = R(C.ColumnName)
                Next
                Dim Prop As DataRow = Properties.First(Function(P) CInt(P("ID")) = CInt(R("PropertyID")))
                Row("MCPropertyName") = If(CStr(Prop("MCPropertyName")) <> "", Prop("MCPropertyName"), Prop("PropertyName"))
                Dim Owner As DataRow = Store.UserByID(CInt(Prop("UserID")))
                Row("OwnerName") = If(Owner Is Nothing, "", (CStr(Owner("FirstName")) & " " & CStr(Owner("LastName"))).Trim)
                Dim Booking As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(B) CInt(B("ID")) = CInt(R("BookingID")))
                If Booking IsNot Nothing Then Row("DepartureDate") = Booking("DateTo")
                Payments.Rows.Add(Row)
            Next

            Dim Statuses As New DataTable("CCStatus")
            Statuses.Columns.Add("ID", GetType(Integer))
            Statuses.Columns.Add("Status", GetType(String))
            For i As Integer = 0 To CCStatusNames.Length - 1
                Statuses.Rows.Add(i, CCStatusNames(i))
            Next
            Dim Types As New DataTable("ccPaymentTypes")
            Types.Columns.Add("ID", GetType(Integer))
            Types.Columns.Add("Type", GetType(String))
            For i As Integer = 0 To CCPaymentTypeNames.Length - 1
                Types.Rows.Add(i, CCPaymentTypeNames(i))
            Next

            Dim Ds As New DataSet
            Ds.Tables.Add(Payments)
            Ds.Tables.Add(Statuses)
            Ds.Tables.Add(Types)
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed rows of CreditCardPayments: the columns the grid edits (type, amount,
    ''' approval code). "" when saved.
    ''' </summary>
    Public Function SaveCCPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsCC As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsCC Is Nothing OrElse Not dsCC.Tables.Contains("CreditCardPayments") Then Return ""
            For Each R As DataRow In dsCC.Tables("CreditCardPayments").Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim Payment As DataRow = Store.CCPaymentOf(MCUserID, CInt(R("ID")))
                If Payment Is Nothing Then Return "There is no card payment with ID " & CInt(R("ID"))
                Payment("PaymentType") = R("PaymentType")
                Payment("Amount") = R("Amount")
                Payment("AuthCode") = If(IsDBNull(R("AuthCode")), "", R("AuthCode"))
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function MCDeleteCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Payment As DataRow = Store.CCPaymentOf(MCUserID, CCPaymentID)
            If Payment Is Nothing Then Return "There is no card payment with ID " & CCPaymentID
            Payment.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function MCAddCCComment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal Comment As String) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Payment As DataRow = Store.CCPaymentOf(MCUserID, CCPaymentID)
            If Payment Is Nothing Then Return "There is no card payment with ID " & CCPaymentID
            Payment("Comments") = CStr(Payment("Comments")) & Format(Date.Now, "dd MMM yy") & " - " & Comment & vbNewLine
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Records that a payment taken outside the service (no merchant account, or processed by hand)
    ''' was approved.
    ''' </summary>
    Public Function MCApprovePayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
        Return RecordCCStatus(UserName, Password, MCUserID, CCPaymentID, 1, "Approved " & Format(Amount, "0.00"), Amount, NotifyOwner, NotifyGuest)
    End Function

    Public Function MCAuthCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
        Return RecordCCStatus(UserName, Password, MCUserID, CCPaymentID, 2, "Authorized " & Format(Amount, "0.00"), Amount, NotifyOwner, NotifyGuest)
    End Function

    Public Function MCDeclinePayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
        Return RecordCCStatus(UserName, Password, MCUserID, CCPaymentID, 3, "Declined", Amount, NotifyOwner, NotifyGuest)
    End Function

    ''' <summary>
    ''' Refunds an approved payment, all of it or part (Amount).
    ''' </summary>
    Public Function MCRefundPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
        Return RecordCCStatus(UserName, Password, MCUserID, CCPaymentID, 4, "Refunded " & Format(Amount, "0.00"), Amount, NotifyOwner, NotifyGuest)
    End Function

    ''' <summary>
    ''' Moves a payment to a new status when its present one allows it (approve, authorise: pending
    ''' or declined; decline: pending; refund: approved, at most the amount paid), then sends the
    ''' notifications asked for.
    ''' </summary>
    Private Function RecordCCStatus(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal NewStatus As Integer, ByVal Note As String, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Payment As DataRow = Store.CCPaymentOf(MCUserID, CCPaymentID)
            If Payment Is Nothing Then Return "There is no card payment with ID " & CCPaymentID
            Dim OldStatus As Integer = CInt(Payment("Status"))
            Dim Allowed As Boolean
            Select Case NewStatus
                Case 1, 2
                    Allowed = OldStatus = 0 OrElse OldStatus = 3
                Case 3
                    Allowed = OldStatus = 0
                Case 4
                    Allowed = OldStatus = 1
            End Select
            If Not Allowed Then Return "This payment is " & CCStatusNames(OldStatus).ToLower & "."
            If NewStatus = 4 Then
                If Amount <= 0 OrElse Amount > CDec(Payment("Amount")) Then Return "The refund must be more than 0 and at most " & Format(Payment("Amount"), "0.00") & "."
                Payment("RefundAmount") = Amount
            End If
            Store.SetCCStatus(Payment, NewStatus, Note)
            Store.NotifyCCStatus(MCUserID, Payment, Amount, NotifyOwner, NotifyGuest)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Links a payment to a booking of the company's properties: the payment takes the booking's
    ''' property and arrival date.
    ''' </summary>
    Public Function AssignCCPaymentToBooking(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal CCRowID As Integer, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, password, UserID)
            Dim Payment As DataRow = Store.CCPaymentOf(UserID, CCRowID)
            If Payment Is Nothing Then Return "There is no card payment with ID " & CCRowID
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(UserID)
            Dim Booking As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(
                Function(B) CInt(B("ID")) = BookingID AndAlso Properties.Any(Function(P) CInt(P("ID")) = CInt(B("PropertyID"))))
            If Booking Is Nothing Then Return "There is no booking with ID " & BookingID
            Payment("BookingID") = BookingID
            Payment("PropertyID") = Booking("PropertyID")
            Payment("ArrivalDate") = Booking("DateFrom")
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Enters an approved payment as a guest payment on its booking (EnterGuestPayment) and/or as a
    ''' credit in the property's owner account (EnterIntoEscrow), the latter less the card's fee
    ''' percentage as a debit when DeductCCCharges. Each is done once per payment.
    ''' </summary>
    Public Function AssignCCPaymentToEscrow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CCPaymentRowID As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal EscrowDate As Date, ByVal GuestName As String, ByVal BookingID As Integer, ByVal EnterIntoEscrow As Boolean, ByVal DeductCCCharges As Boolean, ByVal EnterGuestPayment As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Payment As DataRow = Store.CCPaymentOf(MCUserID, CCPaymentRowID)
            If Payment Is Nothing Then Return "There is no card payment with ID " & CCPaymentRowID
            If CInt(Payment("Status")) <> 1 Then Return "Only approved payments can be entered."
            If Amount <= 0 Then Return "The amount must be more than 0."
            If EnterGuestPayment Then
                If CInt(Payment("BookingID")) <= 0 Then Return "This payment is not assigned to a booking."
                If CBool(Payment("EnteredIntoGuestPayment")) Then Return "This payment is already entered as a guest payment."
            End If
            If EnterIntoEscrow AndAlso CBool(Payment("EnteredIntoEscrow")) Then Return "This payment is already entered in the owner account."

            Dim GuestPaymentID As Integer = 0
            If EnterGuestPayment Then
                Dim GuestPayments As DataTable = Store.Table("GuestPayments")
                Dim G As DataRow = GuestPayments.NewRow
                GuestPaymentID = Store.NewID(GuestPayments)
                G("ID") = GuestPaymentID
                G("PropertyID") = Payment("PropertyID")
                G("BookingID") = Payment("BookingID")
                G("PaymentReceivedDate") = EscrowDate
                G("Description") = Description
                G("C1Amount") = Amount
                G("PaymentType") = Payment("PaymentType")
                G("CCPaymentID") = CCPaymentRowID
                GuestPayments.Rows.Add(G)
                Payment("EnteredIntoGuestPayment") = True
            End If
            If EnterIntoEscrow Then
                AddEscrowEntry(Payment, StaffID, EscrowDate, Description, Amount, 0D, GuestPaymentID)
                If DeductCCCharges Then
                    Dim Card As DataRow = Store.Table("MCCreditCards").Rows.Cast(Of DataRow).FirstOrDefault(
                        Function(C) CInt(C("MCUserID")) = MCUserID AndAlso String.Equals(CStr(C("CardType")), CStr(Payment("CardType")), StringComparison.OrdinalIgnoreCase))
                    Dim Percentage As Decimal = If(Card Is Nothing, 0D, CDec(Card("Percentage")))
                    If Percentage > 0 Then
                        AddEscrowEntry(Payment, StaffID, EscrowDate, "Card fees (" & Percentage & "%) - " & GuestName, 0D, Math.Round(Amount * Percentage / 100D, 2), GuestPaymentID)
                    End If
                End If
                Payment("EnteredIntoEscrow") = True
            End If
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Sub AddEscrowEntry(ByVal Payment As DataRow, ByVal StaffID As Integer, ByVal StatementDate As Date, ByVal Description As String, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal GuestPaymentID As Integer)
        Dim Escrow As DataTable = Store.Table("EscrowTransactions")
        Dim E As DataRow = Escrow.NewRow
        E("ID") = Store.NewID(Escrow)
        E("PropertyID") = Payment("PropertyID")
        E("StaffID") = StaffID
        E("StatementDate") = StatementDate
        E("Description") = Description
        E("Credit") = Credit
        E("Debit") = Debit
        E("BookingID") = Payment("BookingID")
        E("GuestPaymentID") = GuestPaymentID
        E("CCPaymentID") = Payment("ID")
        Escrow.Rows.Add(E)
    End Sub

    ''' <summary>
    ''' The company's payment page options (one row of CCFormSettings).
    ''' </summary>
    Public Function GetCCFormSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        Return GetSettingsRow("CCFormSettings", Username, Password, MCUserID)
    End Function

    Public Function SaveCCFormSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As DataSet) As String
        Return SaveSettingsRow("CCFormSettings", Username, Password, MCUserID, DS)
    End Function

    ''' <summary>
    ''' The company's payment email templates (one row of CCEmailTemplates: per template its text,
    ''' Subject, TemplateEnabled and Owner text or NotifyOwner).
    ''' </summary>
    Public Function GetCCEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        Return GetSettingsRow("CCEmailTemplates", Username, Password, MCUserID)
    End Function

    Public Function SaveCCEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As DataSet) As String
        Return SaveSettingsRow("CCEmailTemplates", Username, Password, MCUserID, DS)
    End Function

    Private Function GetSettingsRow(ByVal TableName As String, ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Settings As DataTable = Store.Table(TableName).Clone
            Settings.Rows.Add(Store.SettingsRowOf(TableName, MCUserID).ItemArray)
            Dim Ds As New DataSet
            Ds.Tables.Add(Settings)
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' Stores the values of the sent row in the company's row. "" when saved.
    ''' </summary>
    Private Function SaveSettingsRow(ByVal TableName As String, ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If DS Is Nothing OrElse DS.Tables.Count = 0 Then Return ""
            Dim Stored As DataRow = Store.SettingsRowOf(TableName, MCUserID)
            For Each R As DataRow In DS.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                For Each C As DataColumn In DS.Tables(0).Columns
                    If C.ColumnName <> "MCUserID" AndAlso Stored.Table.Columns.Contains(C.ColumnName) AndAlso Not IsDBNull(R(C)) Then
                        Stored(C.ColumnName) = R(C)
                    End If
                Next
            Next
            If Stored.RowState = DataRowState.Detached Then Stored.Table.Rows.Add(Stored)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The accepted cards (CreditCardTypes: CardType, Percentage) of the company.
    ''' </summary>
    Public Function GetMCCreditCardList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, CInt(MCUserID))
            Return Store.CreditCardTypesOf(CInt(MCUserID))
        End SyncLock
    End Function

    ''' <summary>
    ''' Applies the added, changed and deleted rows of CreditCardTypes to the company's list.
    ''' </summary>
    Public Function SaveMCCreditCardList(ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal ds As DataSet) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return True
            Dim Cards As DataTable = Store.Table("MCCreditCards")
            For Each R As DataRow In ds.Tables(0).Rows
                Select Case R.RowState
                    Case DataRowState.Added
                        Dim Card As DataRow = Cards.NewRow
                        Card("ID") = Store.NewID(Cards)
                        Card("MCUserID") = MCUserID
                        Card("CardType") = If(IsDBNull(R("CardType")), "", R("CardType"))
                        Card("Percentage") = If(IsDBNull(R("Percentage")), 0D, R("Percentage"))
                        Cards.Rows.Add(Card)
                    Case DataRowState.Modified, DataRowState.Deleted
                        Dim Version As DataRowVersion = If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                        Dim ID As Integer = CInt(R("ID", Version))
                        Dim Card As DataRow = Cards.Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = ID AndAlso CInt(C("MCUserID")) = MCUserID)
                        If Card Is Nothing Then Return False
                        If R.RowState = DataRowState.Deleted Then
                            Card.Delete()
                        Else
                            Card("CardType") = R("CardType")
                            Card("Percentage") = R("Percentage")
                        End If
                End Select
            Next
            Store.Save()
            Return True
        End SyncLock
    End Function

#End Region

#Region "Account details"

    ''' <summary>
    ''' The account panel's changes to the signed-in account (the changed rows of its users table):
    ''' 1 when the email address belongs to another account, 2 when the user name does, otherwise
    ''' the details are stored and 0 comes back.
    ''' </summary>
    Public Function SaveUserDetails(ByVal Username As String, ByVal OriginalPassword As String, ByVal LoggedOnUserID As String, ByVal dsUser As DataSet) As Integer
        Dim Fields() As String = {"Title", "FirstName", "LastName", "Email", "Website", "UserName", "Address1", "Address2", "City",
                                  "State", "Country", "ZipCode", "Telephone", "mcname", "mcaddress1", "mcaddress2", "MCCity",
                                  "MCState", "MCZip", "mccontactname", "MCTelephone", "MCEmail", "MCWebsite"}
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, OriginalPassword, CInt(LoggedOnUserID))
            Dim Others As List(Of DataRow) = Store.Table("Users").Rows.Cast(Of DataRow).Where(Function(R) R IsNot User).ToList
            For Each R As DataRow In dsUser.Tables("users").Rows
                If R.RowState = DataRowState.Deleted OrElse CInt(R("ID")) <> CInt(User("ID")) Then Continue For
                If Others.Any(Function(O) String.Equals(CStr(O("Email")), Trim(CStr(R("Email"))), StringComparison.OrdinalIgnoreCase)) Then Return 1
                If Others.Any(Function(O) String.Equals(CStr(O("UserName")), Trim(CStr(R("UserName"))), StringComparison.OrdinalIgnoreCase)) Then Return 2
                For Each Field As String In Fields
                    If R.Table.Columns.Contains(Field) Then User(Field) = If(IsDBNull(R(Field)), "", Trim(CStr(R(Field))))
                Next
            Next
            Store.Save()
            Return 0
        End SyncLock
    End Function

    ''' <summary>
    ''' The changed row of the chosen property (the properties table GetPropertyDetails gave), when
    ''' the signed-in account sees it. Columns the service doesn't hold yet are added; the property's
    ''' ID and owners stay as they are.
    ''' </summary>
    Public Function SavePropertyDetailsDS(ByVal DS As DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Prop As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(P) CInt(P("ID")) = PropertyID)
            If Prop Is Nothing Then Return False
            Dim Properties As DataTable = Store.Table("Properties")
            For Each R As DataRow In DS.Tables("properties").Rows
                If R.RowState = DataRowState.Deleted OrElse CInt(R("ID")) <> PropertyID Then Continue For
                For Each C As DataColumn In R.Table.Columns
                    If {"ID", "UserID", "MCUserID"}.Contains(C.ColumnName, StringComparer.OrdinalIgnoreCase) Then Continue For
                    If Not Properties.Columns.Contains(C.ColumnName) Then Properties.Columns.Add(C.ColumnName, C.DataType)
                    Prop(C.ColumnName) = R(C)
                Next
            Next
            Store.Save()
            Return True
        End SyncLock
    End Function

#End Region

End Class
