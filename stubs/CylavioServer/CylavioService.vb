' Stands in for the Cylavio web service: the operations of its main endpoint /Cylavio.asmx
' (001_PelveNex's CylavioWS.Cylavio proxy, SOAP namespace http://cylavio.net/).
Imports System.Globalization

Partial Public Class CylavioService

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
    ''' The full address of the website of the account, or of its management company for a managed
    ''' owner (001 adds its pages' paths to it); "" when it has no domain.
    ''' </summary>
    Public Function GetDomainName(ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.UserByID(UserID)
            If User Is Nothing Then Return ""
            Return Store.SiteOf(User)
        End SyncLock
    End Function

    ''' <summary>
    ''' The Properties table of what the signed-in account sees (FetchUserID > 0: only that owner's),
    ''' with each owner's name in ownername and the first address line in address1.
    ''' </summary>
    Public Function GetPropertyList2(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal FetchUserID As Integer, ByVal XCO As Decimal, ByVal YCO As Decimal) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, LoggedOnUserID)
            Dim Properties As DataTable = Store.Table("Properties").Clone
            Properties.Columns.Add("ownername", GetType(String))
            Properties.Columns.Add("address1", GetType(String))
            For Each R As DataRow In Store.PropertiesOf(LoggedOnUserID)
                If FetchUserID > 0 AndAlso CInt(R("UserID")) <> FetchUserID Then Continue For
                Dim Row As DataRow = Properties.Rows.Add(R.ItemArray)
                Dim Owner As DataRow = Store.UserByID(CInt(R("UserID")))
                Row("ownername") = If(Owner Is Nothing, "", (CStr(Owner("FirstName")) & " " & CStr(Owner("LastName"))).Trim)
                Row("address1") = R("PropertyAddress1")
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
    ''' The account panel's changes to the signed-in account, or Manage Owners' to the owners it
    ''' manages (the changed rows of the users table):
    ''' 1 when the email address belongs to another account, 2 when the user name does, otherwise
    ''' the details are stored and 0 comes back.
    ''' </summary>
    Public Function SaveUserDetails(ByVal Username As String, ByVal OriginalPassword As String, ByVal LoggedOnUserID As String, ByVal dsUser As DataSet) As Integer
        Dim Fields() As String = {"Title", "FirstName", "LastName", "Email", "Website", "UserName", "Address1", "Address2", "City",
                                  "State", "Country", "ZipCode", "Telephone", "mcname", "mcaddress1", "mcaddress2", "MCCity",
                                  "MCState", "MCZip", "mccontactname", "MCTelephone", "MCEmail", "MCWebsite", "RestrictIP"}
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, OriginalPassword, CInt(LoggedOnUserID))
            For Each R As DataRow In dsUser.Tables("users").Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                ' The signed-in account's own row, or one of the owners it manages (Manage Owners).
                Dim Target As DataRow = Store.Table("Users").Rows.Cast(Of DataRow).FirstOrDefault(Function(U) CInt(U("ID")) = CInt(R("ID")) AndAlso (U Is User OrElse CInt(U("MCUserID")) = CInt(User("ID"))))
                If Target Is Nothing Then Continue For
                Dim Others As List(Of DataRow) = Store.Table("Users").Rows.Cast(Of DataRow).Where(Function(O) O IsNot Target).ToList
                If Others.Any(Function(O) String.Equals(CStr(O("Email")), Trim(R("Email").ToString), StringComparison.OrdinalIgnoreCase)) Then Return 1
                If Others.Any(Function(O) String.Equals(CStr(O("UserName")), Trim(R("UserName").ToString), StringComparison.OrdinalIgnoreCase)) Then Return 2
                For Each Field As String In Fields
                    If R.Table.Columns.Contains(Field) Then Target(Field) = Trim(R(Field).ToString)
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

#Region "Reports"

    ''' <summary>
    ''' The date a commissions report picks its bookings by (the proxy's eCommissionsReport_DateRule).
    ''' </summary>
    Public Enum eCommissionsReport_DateRule
        DateBooked
        ArrivalDate
        DepartureDate
    End Enum

    ''' <summary>
    ''' Report columns that no stored column holds, with their types.
    ''' </summary>
    Private Shared ReadOnly ComputedColumns As New Dictionary(Of String, Type) From {
        {"BookingID", GetType(Integer)}, {"MCPropertyName", GetType(String)}, {"OwnerName", GetType(String)},
        {"AmountPaid", GetType(Decimal)}, {"AmountDue", GetType(Decimal)}, {"MCCommission", GetType(Decimal)}}

    ''' <summary>
    ''' An empty report table of the columns named in Spec (separated by spaces). "Name:Type" gives a
    ''' column's type; otherwise it is the type of the computed, booking or property column of that
    ''' name.
    ''' </summary>
    Private Function NewTable(ByVal TableName As String, ByVal Spec As String) As DataTable
        Dim T As New DataTable(TableName)
        For Each Item As String In Spec.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim Parts() As String = Item.Split(":"c)
            Dim ColumnType As Type = Nothing
            If Parts.Length > 1 Then
                ColumnType = Type.GetType("System." & Parts(1))
            ElseIf Not ComputedColumns.TryGetValue(Parts(0), ColumnType) Then
                If Store.Table("Bookings").Columns.Contains(Parts(0)) Then
                    ColumnType = Store.Table("Bookings").Columns(Parts(0)).DataType
                ElseIf Store.Table("Properties").Columns.Contains(Parts(0)) Then
                    ColumnType = Store.Table("Properties").Columns(Parts(0)).DataType
                Else
                    ColumnType = GetType(String)
                End If
            End If
            T.Columns.Add(Parts(0), ColumnType)
        Next
        Return T
    End Function

    ''' <summary>
    ''' A property the account sees, or a fault.
    ''' </summary>
    Private Function PropertyOf(ByVal UserID As Integer, ByVal PropertyID As Integer) As DataRow
        Dim P As DataRow = Store.PropertiesOf(UserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
        If P Is Nothing Then Throw New Exception("There is no property with ID " & PropertyID)
        Return P
    End Function

    Private Shared Function Pack(ByVal ParamArray Tables() As DataTable) As DataSet
        Dim Ds As New DataSet
        Ds.Tables.AddRange(Tables)
        Ds.AcceptChanges()
        Return Ds
    End Function

    ''' <summary>
    ''' Whether a date value lies from StartDate to EndDate, both days included.
    ''' </summary>
    Private Shared Function InRange(ByVal Value As Object, ByVal StartDate As Date, ByVal EndDate As Date) As Boolean
        If IsDBNull(Value) OrElse Value Is Nothing Then Return False
        Return CDate(Value).Date >= StartDate.Date AndAlso CDate(Value).Date <= EndDate.Date
    End Function

    Private Shared Function DateOf(ByVal Value As Object) As Date
        Return If(IsDBNull(Value), Date.MinValue, CDate(Value))
    End Function

    ''' <summary>
    ''' A report column's value for a booking (B) of a property (P): the computed ones (TotalCharge
    ''' its total with tax, AmountDue that less its payments), else the booking's column of that
    ''' name, else the property's.
    ''' </summary>
    Private Function BookingValue(ByVal B As DataRow, ByVal P As DataRow, ByVal Name As String) As Object
        Select Case Name
            Case "BookingID"
                Return B("ID")
            Case "MCPropertyName"
                Return Store.NameOfProperty(P)
            Case "OwnerName"
                Return Store.OwnerNameOf(P)
            Case "AmountPaid"
                Return Store.AmountPaid(CInt(B("ID")))
            Case "TotalCharge"
                Return TotalIncTax(B)
            Case "AmountDue"
                Return TotalIncTax(B) - Store.AmountPaid(CInt(B("ID")))
            Case "MCCommission"
                Return Math.Round(CDec(B("BaseRentalAmount")) * CDec(P("CommissionPercent")) / 100D, 2)
        End Select
        If B.Table.Columns.Contains(Name) Then Return B(Name)
        Return P(Name)
    End Function

    Private Sub AddBookingRow(ByVal T As DataTable, ByVal B As DataRow, ByVal P As DataRow)
        Dim Row As DataRow = T.NewRow
        For Each C As DataColumn In T.Columns
            Row(C) = BookingValue(B, P, C.ColumnName)
        Next
        T.Rows.Add(Row)
    End Sub

    ''' <summary>
    ''' The signed-in company's bookings that Include accepts, in arrival date and property order.
    ''' </summary>
    Private Function SelectBookings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Include As Func(Of DataRow, DataRow, Boolean)) As List(Of KeyValuePair(Of DataRow, DataRow))
        Store.SignedIn(Username, Password, MCUserID)
        Return Store.BookingsOf(MCUserID).Where(Function(X) Include(X.Key, X.Value)).OrderBy(Function(X) DateOf(X.Key("DateFrom"))).ThenBy(Function(X) Store.NameOfProperty(X.Value)).ToList
    End Function

    ''' <summary>
    ''' One table (Spec as NewTable) of the bookings Include accepts, ordered by Order when given.
    ''' </summary>
    Private Function BookingReport(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Spec As String, ByVal Include As Func(Of DataRow, DataRow, Boolean), Optional ByVal Order As Func(Of DataRow, String) = Nothing) As DataSet
        SyncLock Store.Lock
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = SelectBookings(Username, Password, MCUserID, Include)
            Dim Result As DataTable = NewTable("Report", Spec)
            For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings
                AddBookingRow(Result, X.Key, X.Value)
            Next
            If Order IsNot Nothing Then
                Dim Sorted As DataTable = Result.Clone
                For Each R As DataRow In Result.Rows.Cast(Of DataRow).OrderBy(Order)
                    Sorted.ImportRow(R)
                Next
                Result = Sorted
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The booked extras (BookingID, ItemDescription, Qty) of the given bookings, as table Extras.
    ''' </summary>
    Private Function ExtrasOf(ByVal Bookings As List(Of KeyValuePair(Of DataRow, DataRow))) As DataTable
        Dim Extras As DataTable = NewTable("Extras", "BookingID ItemDescription:String Qty:Int32")
        Dim IDs As New HashSet(Of Integer)(Bookings.Select(Function(X) CInt(X.Key("ID"))))
        For Each E As DataRow In Store.Table("BookingExtras").Rows
            If IDs.Contains(CInt(E("BookingID"))) Then Extras.Rows.Add(E("BookingID"), E("ItemDescription"), E("Qty"))
        Next
        Return Extras
    End Function

    Public Function Report_OccupiedProperties(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateFrom DateTo NumAdults NumChildren",
                             Function(B, P) InRange(StartDate, DateOf(B("DateFrom")), DateOf(B("DateTo"))),
                             Function(R) CStr(R("MCPropertyName")))
    End Function

    ''' <summary>
    ''' Bookings departed before StartDate (the report's "Departed Before"; its end date stays
    ''' empty) whose security deposit is held and not yet refunded.
    ''' </summary>
    Public Function Report_RefundsDue(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateFrom DateTo SecurityDeposit Telephone",
                             Function(B, P) Not IsDBNull(B("DateTo")) AndAlso CDate(B("DateTo")).Date < StartDate.Date AndAlso CDec(B("SecurityDeposit")) > 0 AndAlso Not CBool(B("DepositRefunded")))
    End Function

    Public Function Report_Departures(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateFrom DateTo DepartureTime Telephone",
                             Function(B, P) InRange(B("DateTo"), StartDate, EndDate),
                             Function(R) Format(R("DateTo"), "yyyyMMdd") & CStr(R("MCPropertyName")))
    End Function

    Public Function Report_ArrivalsProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName DateFrom DateTo Name NumAdults NumChildren ArrivalTime",
                             Function(B, P) InRange(B("DateFrom"), StartDate, EndDate),
                             Function(R) CStr(R("MCPropertyName")) & Format(R("DateFrom"), "yyyyMMdd"))
    End Function

    Public Function Report_BookingReport1(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateFrom DateTo NumAdults NumChildren Telephone",
                             Function(B, P) InRange(B("DateFrom"), StartDate, EndDate))
    End Function

    Public Function Report_ArrivalReport2(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateFrom DateTo NumAdults NumChildren ArrivalTime Comments",
                             Function(B, P) InRange(B("DateFrom"), StartDate, EndDate))
    End Function

    ''' <summary>
    ''' Bookings with pool heat that overlap the period.
    ''' </summary>
    Public Function Report_PoolHeatOnOff(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateFrom DateTo",
                             Function(B, P) CBool(B("PoolHeat")) AndAlso DateOf(B("DateFrom")).Date <= EndDate.Date AndAlso DateOf(B("DateTo")).Date >= StartDate.Date)
    End Function

    ''' <summary>
    ''' Charge, paid and due of the bookings arriving (FilterOnBookedDates: booked) in the period.
    ''' </summary>
    Public Function Report_BookingsPaymentsSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FilterOnBookedDates As Boolean) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateAdded DateFrom DateTo TotalCharge AmountPaid AmountDue",
                             Function(B, P) InRange(If(FilterOnBookedDates, B("DateAdded"), B("DateFrom")), StartDate, EndDate),
                             Function(R) CStr(R("MCPropertyName")) & Format(R("DateFrom"), "yyyyMMdd"))
    End Function

    ''' <summary>
    ''' Bookings departing on or after EndDate (the report's "Departure Date >="; StartDate is
    ''' today) whose balance has fallen due by StartDate and is not paid in full; without
    ''' IncludeBookingsWithNoPayment only those with some payment made.
    ''' </summary>
    Public Function Report_PaymentsDue(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeBookingsWithNoPayment As Boolean) As DataSet
        Return BookingReport(Username, Password, MCUserID, "MCPropertyName Name DateFrom BalanceDueDate TotalCharge AmountPaid AmountDue",
                             Function(B, P)
                                 Dim Paid As Decimal = Store.AmountPaid(CInt(B("ID")))
                                 Return Not IsDBNull(B("DateTo")) AndAlso CDate(B("DateTo")).Date >= EndDate.Date AndAlso DateOf(B("BalanceDueDate")).Date <= StartDate.Date AndAlso CDec(BookingValue(B, P, "AmountDue")) > 0 AndAlso (IncludeBookingsWithNoPayment OrElse Paid > 0)
                             End Function,
                             Function(R) Format(R("BalanceDueDate"), "yyyyMMdd") & CStr(R("MCPropertyName")))
    End Function

    ''' <summary>
    ''' Bookings picked by their booked, arrival or departure date (DateRangeRule), with the company's
    ''' commission on the base rent (the property's commission percentage); with
    ''' OnlyReportIfFullPaymentReceivedFromAgent only those paid in full.
    ''' </summary>
    Public Function Report_CommissionsReport(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal DateRangeRule As eCommissionsReport_DateRule, ByVal OnlyReportIfFullPaymentReceivedFromAgent As Boolean) As DataSet
        Dim DateColumn As String = {"DateAdded", "DateFrom", "DateTo"}(DateRangeRule)
        Return BookingReport(Username, Password, MCUserID, "BookingID MCPropertyName Name DateAdded DateFrom DateTo BaseRentalAmount MCCommission",
                             Function(B, P) InRange(B(DateColumn), StartDate, EndDate) AndAlso
                                 (Not OnlyReportIfFullPaymentReceivedFromAgent OrElse CDec(BookingValue(B, P, "AmountDue")) <= 0))
    End Function

    ''' <summary>
    ''' Bookings placed by agents in the period (booked date), by agent.
    ''' </summary>
    Public Function Report_AgentBookingSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "AgentName BookingID DateAdded MCPropertyName Name DateFrom DateTo",
                             Function(B, P) CStr(B("AgentName")) <> "" AndAlso InRange(B("DateAdded"), StartDate, EndDate),
                             Function(R) CStr(R("AgentName")) & Format(R("DateAdded"), "yyyyMMddHHmmss"))
    End Function

    Public Function Report_RalletraNetRate(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "BookingID MCPropertyName Name DateFrom DateTo NetRentalRate AgentRentalRate",
                             Function(B, P) CStr(B("AgentName")) <> "" AndAlso InRange(B("DateFrom"), StartDate, EndDate))
    End Function

    ''' <summary>
    ''' Agent bookings arriving in the period with an amount still due, by agent.
    ''' </summary>
    Public Function Report_RalletraAgentOweRalletra(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        Return BookingReport(Username, Password, MCUserID, "AgentName BookingID MCPropertyName Name DateFrom DateTo AmountDue",
                             Function(B, P) CStr(B("AgentName")) <> "" AndAlso InRange(B("DateFrom"), StartDate, EndDate) AndAlso
                                 CDec(BookingValue(B, P, "AmountDue")) > 0,
                             Function(R) CStr(R("AgentName")) & Format(R("DateFrom"), "yyyyMMdd"))
    End Function

    ''' <summary>
    ''' Agent bookings arriving in the period (table Bookings, by agent) and their extras (Extras).
    ''' </summary>
    Public Function Report_BookingReportByAgent(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = SelectBookings(Username, Password, MCUserID,
                Function(B, P) CStr(B("AgentName")) <> "" AndAlso InRange(B("DateFrom"), StartDate, EndDate))
            Dim Result As DataTable = NewTable("Bookings", "BookingID AgentName MCPropertyName Name DateFrom DateTo")
            For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings.OrderBy(Function(Y) CStr(Y.Key("AgentName")))
                AddBookingRow(Result, X.Key, X.Value)
            Next
            Return Pack(Result, ExtrasOf(Bookings))
        End SyncLock
    End Function

    ''' <summary>
    ''' Bookings arriving in the period with their charges (table ExpectedArrivals, keyed by ID) and
    ''' their extras (Extras).
    ''' </summary>
    Public Function Report_ExpectedArrivals(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = SelectBookings(Username, Password, MCUserID,
                Function(B, P) InRange(B("DateFrom"), StartDate, EndDate))
            Dim Result As DataTable = NewTable("ExpectedArrivals", "ID MCPropertyName Name DateFrom DateTo NumAdults NumChildren TotalCharge AmountPaid AmountDue")
            For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings
                AddBookingRow(Result, X.Key, X.Value)
            Next
            Return Pack(Result, ExtrasOf(Bookings))
        End SyncLock
    End Function

    ''' <summary>
    ''' The extras booked on bookings arriving in the period; with SpecificCartItemsOnly only the
    ''' cart items CartItemIDs names.
    ''' </summary>
    Public Function Report_BookedAdditions(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CartItemIDs() As Integer, ByVal SpecificCartItemsOnly As Boolean) As DataSet
        SyncLock Store.Lock
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = SelectBookings(Username, Password, MCUserID,
                Function(B, P) InRange(B("DateFrom"), StartDate, EndDate))
            Dim Wanted As New HashSet(Of Integer)(If(CartItemIDs, New Integer() {}))
            Dim Result As DataTable = NewTable("Report", "DateFrom MCPropertyName Name ItemDescription:String Qty:Int32 TotalPrice:Decimal")
            For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings
                For Each E As DataRow In Store.Table("BookingExtras").Rows
                    If CInt(E("BookingID")) <> CInt(X.Key("ID")) Then Continue For
                    If SpecificCartItemsOnly AndAlso Not Wanted.Contains(CInt(E("CartItemID"))) Then Continue For
                    Result.Rows.Add(X.Key("DateFrom"), Store.NameOfProperty(X.Value), X.Key("Name"), E("ItemDescription"), E("Qty"), E("TotalPrice"))
                Next
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Departures in the period to clean, with the cleaner of the property's clean on the departure
    ''' date (CleanerID > 0: only that cleaner's) and the property's next arrival; by cleaner, date
    ''' and property.
    ''' </summary>
    Public Function Report_CleaningReport2(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer) As DataSet
        SyncLock Store.Lock
            Dim All As List(Of KeyValuePair(Of DataRow, DataRow)) = SelectBookings(Username, Password, MCUserID, Function(B, P) True)
            Dim Result As DataTable = NewTable("Report", "DepartureDate:DateTime MCPropertyName Address Cleaner NextBookingArrive:DateTime")
            Dim Rows As New List(Of Object())
            For Each X As KeyValuePair(Of DataRow, DataRow) In All
                If Not InRange(X.Key("DateTo"), StartDate, EndDate) Then Continue For
                Dim Departure As Date = CDate(X.Key("DateTo")).Date
                Dim PropertyID As Integer = CInt(X.Value("ID"))
                Dim Clean As DataRow = Store.Table("Cleans").Rows.Cast(Of DataRow).FirstOrDefault(
                    Function(C) CInt(C("PropertyID")) = PropertyID AndAlso Not IsDBNull(C("Date")) AndAlso CDate(C("Date")).Date = Departure)
                If CleanerID > 0 AndAlso (Clean Is Nothing OrElse CInt(Clean("CleanerID")) <> CleanerID) Then Continue For
                Dim NextArrival As Object = DBNull.Value
                Dim NextBooking = All.Where(Function(Y) CInt(Y.Value("ID")) = PropertyID AndAlso Y.Key IsNot X.Key AndAlso DateOf(Y.Key("DateFrom")).Date >= Departure).
                                      OrderBy(Function(Y) DateOf(Y.Key("DateFrom"))).FirstOrDefault
                If NextBooking.Key IsNot Nothing Then NextArrival = NextBooking.Key("DateFrom")
                Dim Address As String = String.Join(", ", {CStr(X.Value("PropertyAddress1")), CStr(X.Value("PropertyAddress2")), CStr(X.Value("PropertyCity"))}.Where(Function(S) S.Trim <> ""))
                Rows.Add(New Object() {Departure, Store.NameOfProperty(X.Value), Address, If(Clean Is Nothing, "", CStr(Clean("Cleaner"))), NextArrival})
            Next
            For Each Values As Object() In Rows.OrderBy(Function(V) CStr(V(3))).ThenBy(Function(V) CDate(V(0))).ThenBy(Function(V) CStr(V(1)))
                Result.Rows.Add(Values)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Per property (PropertyID > 0: that one) the bookings and nights occupied from StartDate up to
    ''' EndDate (the night of EndDate not counted).
    ''' </summary>
    Public Function Report_OccupancyReport(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Report", "MCPropertyName Bookings:Int32 NightsOccupied:Int32")
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = Store.BookingsOf(MCUserID)
            For Each P As DataRow In Store.PropertiesOf(MCUserID).OrderBy(Function(R) Store.NameOfProperty(R))
                If PropertyID > 0 AndAlso CInt(P("ID")) <> PropertyID Then Continue For
                Dim Count As Integer = 0
                Dim Nights As Integer = 0
                For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings
                    If X.Value IsNot P OrElse IsDBNull(X.Key("DateFrom")) OrElse IsDBNull(X.Key("DateTo")) Then Continue For
                    Dim FirstNight As Date = If(CDate(X.Key("DateFrom")).Date > StartDate.Date, CDate(X.Key("DateFrom")).Date, StartDate.Date)
                    Dim LastMorning As Date = If(CDate(X.Key("DateTo")).Date < EndDate.Date, CDate(X.Key("DateTo")).Date, EndDate.Date)
                    If LastMorning > FirstNight Then
                        Count += 1
                        Nights += (LastMorning - FirstNight).Days
                    End If
                Next
                Result.Rows.Add(Store.NameOfProperty(P), Count, Nights)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Properties with no guest staying the night of StartDate (a booking departing that day leaves
    ''' it free), with the last departure before and the next arrival after.
    ''' </summary>
    Public Function Report_EmptyProperties(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Report", "MCPropertyName Location LastDeparture:DateTime NextArrival:DateTime")
            Dim Day As Date = StartDate.Date
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = Store.BookingsOf(MCUserID).Where(
                Function(X) Not IsDBNull(X.Key("DateFrom")) AndAlso Not IsDBNull(X.Key("DateTo"))).ToList
            For Each P As DataRow In Store.PropertiesOf(MCUserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Dim Own As List(Of DataRow) = Bookings.Where(Function(X) X.Value Is P).Select(Function(X) X.Key).ToList
                If Own.Any(Function(B) CDate(B("DateFrom")).Date <= Day AndAlso CDate(B("DateTo")).Date > Day) Then Continue For
                Dim Before As List(Of Date) = Own.Select(Function(B) CDate(B("DateTo")).Date).Where(Function(D) D <= Day).ToList
                Dim After As List(Of Date) = Own.Select(Function(B) CDate(B("DateFrom")).Date).Where(Function(D) D > Day).ToList
                Result.Rows.Add(Store.NameOfProperty(P), P("Location"),
                                If(Before.Count = 0, CObj(DBNull.Value), Before.Max), If(After.Count = 0, CObj(DBNull.Value), After.Min))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Properties whose hotel licence expires in the period.
    ''' </summary>
    Public Function Report_HotelLicenses(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Report", "MCPropertyName PropertyAddress1 OwnerName HotelLicense HotelLicenseExpiry")
            For Each P As DataRow In Store.PropertiesOf(MCUserID).Where(Function(R) InRange(R("HotelLicenseExpiry"), StartDate, EndDate)).OrderBy(Function(R) CDate(R("HotelLicenseExpiry")))
                Result.Rows.Add(Store.NameOfProperty(P), P("PropertyAddress1"), Store.OwnerNameOf(P), P("HotelLicense"), P("HotelLicenseExpiry"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The rate bands of the company's properties (FutureRateBandsOnly: those not yet ended).
    ''' </summary>
    Public Function Report_MCRates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FutureRateBandsOnly As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Report", "MCPropertyName PropertyManager DateFrom:DateTime DateTo:DateTime NightlyRate:Decimal WeeklyRate:Decimal MinNights:Int32")
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Rows As New List(Of Object())
            For Each R As DataRow In Store.Table("PropertyRates").Rows
                Dim P As DataRow = Nothing
                If Not Properties.TryGetValue(CInt(R("PropertyID")), P) Then Continue For
                If FutureRateBandsOnly AndAlso DateOf(R("DateTo")).Date < Date.Today Then Continue For
                Rows.Add(New Object() {Store.NameOfProperty(P), P("PropertyManager"), R("DateFrom"), R("DateTo"), R("NightlyRate"), R("WeeklyRate"), R("MinNights")})
            Next
            For Each Values As Object() In Rows.OrderBy(Function(V) CStr(V(0))).ThenBy(Function(V) DateOf(V(2)))
                Result.Rows.Add(Values)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The guest payments received in the period on the company's bookings, by payment date.
    ''' </summary>
    Public Function Report_FullPaymentDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Dim Bookings As Dictionary(Of Integer, KeyValuePair(Of DataRow, DataRow)) = SelectBookings(Username, Password, MCUserID, Function(B, P) True).ToDictionary(Function(X) CInt(X.Key("ID")))
            Dim Result As DataTable = NewTable("Report", "PaymentDate:DateTime BookingID MCPropertyName Name Description PaymentMethod:String Amount:Decimal")
            Dim Payments = Store.Table("GuestPayments").Rows.Cast(Of DataRow).Where(Function(G) Bookings.ContainsKey(CInt(G("BookingID"))) AndAlso InRange(G("PaymentReceivedDate"), StartDate, EndDate))
            For Each G As DataRow In Payments.OrderBy(Function(R) CDate(R("PaymentReceivedDate")))
                Dim X As KeyValuePair(Of DataRow, DataRow) = Bookings(CInt(G("BookingID")))
                Result.Rows.Add(G("PaymentReceivedDate"), G("BookingID"), Store.NameOfProperty(X.Value), X.Key("Name"), G("Description"), G("PaymentMethod"), G("C1Amount"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The owner-account entries of the company's properties, each with its property.
    ''' </summary>
    Private Function EscrowOf(ByVal MCUserID As Integer) As List(Of KeyValuePair(Of DataRow, DataRow))
        Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
        Dim Result As New List(Of KeyValuePair(Of DataRow, DataRow))
        For Each E As DataRow In Store.Table("EscrowTransactions").Rows
            Dim P As DataRow = Nothing
            If Properties.TryGetValue(CInt(E("PropertyID")), P) Then Result.Add(New KeyValuePair(Of DataRow, DataRow)(E, P))
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Owner-account entries dated in the period: each one (detail), or the credit and debit totals
    ''' per property and category (Summary).
    ''' </summary>
    Public Function Report_OwnerAccountGlobal(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Summary As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Entries = EscrowOf(MCUserID).Where(Function(X) InRange(X.Key("StatementDate"), StartDate, EndDate)).
                              Select(Function(X) New With {.Entry = X.Key, .Name = Store.NameOfProperty(X.Value), .Category = Store.EscrowCategoryName(CInt(X.Key("Category")))}).ToList
            Dim Result As DataTable
            If Summary Then
                Result = NewTable("Report", "MCPropertyName Category Credit:Decimal Debit:Decimal")
                For Each G In Entries.GroupBy(Function(X) New With {Key X.Name, Key X.Category}).OrderBy(Function(X) X.Key.Name).ThenBy(Function(X) X.Key.Category)
                    Result.Rows.Add(G.Key.Name, G.Key.Category, G.Sum(Function(X) CDec(X.Entry("Credit"))), G.Sum(Function(X) CDec(X.Entry("Debit"))))
                Next
            Else
                Result = NewTable("Report", "MCPropertyName StatementDate:DateTime Category Description Credit:Decimal Debit:Decimal")
                For Each X In Entries.OrderBy(Function(Y) Y.Name).ThenBy(Function(Y) CDate(Y.Entry("StatementDate")))
                    Result.Rows.Add(X.Name, X.Entry("StatementDate"), X.Category, X.Entry("Description"), X.Entry("Credit"), X.Entry("Debit"))
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Owner-account entries dated in the period in the category of payments to owners (the debit)
    ''' or from owners (the credit).
    ''' </summary>
    Public Function Report_OwnerPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ToOwnerEscrowID As Integer, ByVal FromOwnerEscrowID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Report", "StatementDate:DateTime MCPropertyName OwnerName Category Description Amount:Decimal")
            Dim Entries = EscrowOf(MCUserID).Where(Function(X) InRange(X.Key("StatementDate"), StartDate, EndDate) AndAlso
                                                       (CInt(X.Key("Category")) = ToOwnerEscrowID OrElse CInt(X.Key("Category")) = FromOwnerEscrowID))
            For Each X As KeyValuePair(Of DataRow, DataRow) In Entries.OrderBy(Function(Y) CDate(Y.Key("StatementDate")))
                Dim E As DataRow = X.Key
                Dim Amount As Decimal = If(CInt(E("Category")) = ToOwnerEscrowID, CDec(E("Debit")) - CDec(E("Credit")), CDec(E("Credit")) - CDec(E("Debit")))
                Result.Rows.Add(E("StatementDate"), Store.NameOfProperty(X.Value), Store.OwnerNameOf(X.Value), Store.EscrowCategoryName(CInt(E("Category"))), E("Description"), Amount)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Each property's owner-account balance today (all credits less debits; PropertyID > 0: that
    ''' property only) with the minimum balance the owner keeps.
    ''' </summary>
    Public Function GetOwnerAccountBalance(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Report", "MCPropertyName OwnerName Balance:Decimal MinOwnerAccountBalance")
            Dim Entries As List(Of KeyValuePair(Of DataRow, DataRow)) = EscrowOf(MCUserID)
            For Each P As DataRow In Store.PropertiesOf(MCUserID).OrderBy(Function(R) Store.NameOfProperty(R))
                If PropertyID > 0 AndAlso CInt(P("ID")) <> PropertyID Then Continue For
                Dim Balance As Decimal = Entries.Where(Function(X) X.Value Is P).Sum(Function(X) CDec(X.Key("Credit")) - CDec(X.Key("Debit")))
                Result.Rows.Add(Store.NameOfProperty(P), Store.OwnerNameOf(P), Balance, P("MinOwnerAccountBalance"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Each property's owner-account balance (credits less debits to date) at every month end from
    ''' StartDate to EndDate.
    ''' </summary>
    Public Function Report_MonthEndSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Report", "MCPropertyName OwnerName MonthEndDate:DateTime Balance:Decimal")
            Dim Entries As List(Of KeyValuePair(Of DataRow, DataRow)) = EscrowOf(MCUserID).Where(Function(X) Not IsDBNull(X.Key("StatementDate"))).ToList
            For Each P As DataRow In Store.PropertiesOf(MCUserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Dim MonthEnd As Date = New Date(StartDate.Year, StartDate.Month, 1).AddMonths(1).AddDays(-1)
                Do While MonthEnd <= EndDate.Date
                    Dim AtMonthEnd As Date = MonthEnd
                    Dim Balance As Decimal = Entries.Where(Function(X) X.Value Is P AndAlso CDate(X.Key("StatementDate")).Date <= AtMonthEnd).
                                                 Sum(Function(X) CDec(X.Key("Credit")) - CDec(X.Key("Debit")))
                    Result.Rows.Add(Store.NameOfProperty(P), Store.OwnerNameOf(P), MonthEnd, Balance)
                    MonthEnd = MonthEnd.AddDays(1).AddMonths(1).AddDays(-1)
                Loop
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

#Region "Schedule"

    ''' <summary>
    ''' The company's schedule entries (table Schedule: ID, DateFrom, DateTo, Subject, Description,
    ''' AllDay, VillaID the property, Type, RecurrenceInfo, ReminderInfo).
    ''' </summary>
    Public Function GetSchedule(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As New DataTable("Schedule")
            Result.Columns.Add("ID", GetType(Integer))
            Result.Columns.Add("DateFrom", GetType(Date))
            Result.Columns.Add("DateTo", GetType(Date))
            Result.Columns.Add("Subject", GetType(String))
            Result.Columns.Add("Description", GetType(String))
            Result.Columns.Add("AllDay", GetType(Boolean))
            Result.Columns.Add("VillaID", GetType(Integer))
            Result.Columns.Add("Type", GetType(Integer))
            Result.Columns.Add("RecurrenceInfo", GetType(String))
            Result.Columns.Add("ReminderInfo", GetType(String))
            For Each R As DataRow In Store.Table("Schedule").Rows.Cast(Of DataRow).Where(Function(S) CInt(S("MCUserID")) = MCUserID).OrderBy(Function(S) CInt(S("ID")))
                Result.Rows.Add(R("ID"), R("StartDate"), R("EndDate"), R("Subject"), R("Description"), R("AllDay"), R("ResourceID"), R("Type"), R("RecurrenceInfo"), R("ReminderInfo"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Applies the added, changed and deleted rows of the schedule table GetSchedule gave. "" when
    ''' saved, else what is wrong (and nothing is saved).
    ''' </summary>
    Public Function SaveSchedule(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSchedule As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsSchedule Is Nothing OrElse dsSchedule.Tables.Count = 0 Then Return ""
            Dim Schedule As DataTable = Store.Table("Schedule")
            Dim PropertyIDs As New HashSet(Of Integer)(Store.PropertiesOf(MCUserID).Select(Function(P) CInt(P("ID"))))
            Dim Stored = Function(ID As Integer) Schedule.Rows.Cast(Of DataRow).FirstOrDefault(Function(S) S.RowState <> DataRowState.Deleted AndAlso CInt(S("ID")) = ID AndAlso CInt(S("MCUserID")) = MCUserID)
            Dim Value = Function(R As DataRow, Name As String, DefaultValue As Object) If(R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)), R(Name), DefaultValue)

            For Each R As DataRow In dsSchedule.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                If IsDBNull(Value(R, "DateFrom", DBNull.Value)) OrElse IsDBNull(Value(R, "DateTo", DBNull.Value)) Then Return "An entry has no start or end date."
                Dim VillaID As Integer = CInt(Value(R, "VillaID", 0))
                If VillaID <> 0 AndAlso Not PropertyIDs.Contains(VillaID) Then Return "There is no property with ID " & VillaID
                If R.RowState = DataRowState.Modified AndAlso Stored(CInt(R("ID", DataRowVersion.Original))) Is Nothing Then Return "There is no schedule entry with ID " & CInt(R("ID", DataRowVersion.Original))
            Next

            For Each R As DataRow In dsSchedule.Tables(0).Rows
                Dim Entry As DataRow
                Select Case R.RowState
                    Case DataRowState.Deleted
                        Entry = Stored(CInt(R("ID", DataRowVersion.Original)))
                        If Entry IsNot Nothing Then Entry.Delete()
                        Continue For
                    Case DataRowState.Added
                        Entry = Schedule.NewRow
                        Entry("ID") = Store.NewID(Schedule)
                        Entry("MCUserID") = MCUserID
                        Schedule.Rows.Add(Entry)
                    Case DataRowState.Modified
                        Entry = Stored(CInt(R("ID", DataRowVersion.Original)))
                    Case Else
                        Continue For
                End Select
                Entry("StartDate") = R("DateFrom")
                Entry("EndDate") = R("DateTo")
                Entry("ResourceID") = CInt(Value(R, "VillaID", 0))
                Entry("Subject") = Value(R, "Subject", "")
                Entry("Description") = Value(R, "Description", "")
                Entry("AllDay") = Value(R, "AllDay", False)
                Entry("Type") = Value(R, "Type", 0)
                Entry("RecurrenceInfo") = Value(R, "RecurrenceInfo", "")
                Entry("ReminderInfo") = Value(R, "ReminderInfo", "")
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Managed owners"

    ''' <summary>
    ''' The owners the signed-in management company manages (table Users, without passwords).
    ''' </summary>
    Public Function GetApprovedUsers(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, LoggedOnUserID)
            Dim Users As DataTable = Store.Table("Users").Clone
            Users.TableName = "Users"
            For Each R As DataRow In Store.Table("Users").Rows.Cast(Of DataRow).Where(Function(U) CInt(U("MCUserID")) = LoggedOnUserID).OrderBy(Function(U) CInt(U("ID")))
                Users.Rows.Add(R.ItemArray)
            Next
            Users.Columns.Remove("Password")
            Return Pack(Users)
        End SyncLock
    End Function

#End Region

#Region "CRS property search"

    ''' <summary>
    ''' The property types, classes and communities the search picks from (ID, Type / Class /
    ''' Community).
    ''' </summary>
    Public Function GetPropertyTypes() As DataSet
        SyncLock Store.Lock
            Return Pack(Store.Table("PropertyTypes").Copy)
        End SyncLock
    End Function

    Public Function GetPropertyClasses() As DataSet
        SyncLock Store.Lock
            Return Pack(Store.Table("PropertyClasses").Copy)
        End SyncLock
    End Function

    Public Function GetCommunityList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return Pack(Store.Table("Communities").Copy)
        End SyncLock
    End Function

    ''' <summary>
    ''' Properties of every company with no booking overlapping the stay (CRSOnly: only CRS-enabled
    ''' ones) that have at least the bedrooms and sleeping places asked for, the type, community and
    ''' class asked for (0: any) and each feature asked for (1), with their company's contact details.
    ''' </summary>
    Public Function GetCRSGlobalAvailability(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal PropertyType As Integer, ByVal Community As Integer, ByVal PropertyClass As Integer, ByVal HasPool As Integer, ByVal HasSpa As Integer, ByVal GasFree As Integer, ByVal HasGamesRoom As Integer, ByVal CRSOnly As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "ID:Int32 OwnerUserID:Int32 MCPropertyName PropertyAddress1 Bedrooms Bathrooms Sleeps Type:String Community:String Class:String " &
                                                             "Pool Spa GasFree GamesRoom Internet CRSEnabled Image MCName:String MCContactName:String MCTelephone:String MCEmail:String")
            Dim Booked As New HashSet(Of Integer)
            For Each B As DataRow In Store.Table("Bookings").Rows
                If Not IsDBNull(B("DateFrom")) AndAlso Not IsDBNull(B("DateTo")) AndAlso CDate(B("DateFrom")).Date < DepartureDate.Date AndAlso CDate(B("DateTo")).Date > ArrivalDate.Date Then
                    Booked.Add(CInt(B("PropertyID")))
                End If
            Next
            For Each P As DataRow In Store.Table("Properties").Rows.Cast(Of DataRow).OrderBy(Function(R) Store.NameOfProperty(R))
                If Booked.Contains(CInt(P("ID"))) OrElse (CRSOnly AndAlso Not CBool(P("CRSEnabled"))) Then Continue For
                If CInt(P("Bedrooms")) < Bedrooms OrElse CInt(P("Sleeps")) < Sleeps Then Continue For
                If (PropertyType > 0 AndAlso CInt(P("PropertyTypeID")) <> PropertyType) OrElse (Community > 0 AndAlso CInt(P("CommunityID")) <> Community) OrElse
                   (PropertyClass > 0 AndAlso CInt(P("PropertyClass")) <> PropertyClass) Then Continue For
                If (HasPool = 1 AndAlso Not CBool(P("Pool"))) OrElse (HasSpa = 1 AndAlso Not CBool(P("Spa"))) OrElse
                   (GasFree = 1 AndAlso Not CBool(P("GasFree"))) OrElse (HasGamesRoom = 1 AndAlso Not CBool(P("GamesRoom"))) Then Continue For
                Dim MC As DataRow = If(Store.UserByID(CInt(P("MCUserID"))), Store.UserByID(CInt(P("UserID"))))
                Result.Rows.Add(P("ID"), P("UserID"), Store.NameOfProperty(P), P("PropertyAddress1"), P("Bedrooms"), P("Bathrooms"), P("Sleeps"),
                                Store.LookupName("PropertyTypes", "Type", CInt(P("PropertyTypeID"))), Store.LookupName("Communities", "Community", CInt(P("CommunityID"))),
                                Store.LookupName("PropertyClasses", "Class", CInt(P("PropertyClass"))), P("Pool"), P("Spa"), P("GasFree"), P("GamesRoom"), P("Internet"),
                                P("CRSEnabled"), P("Image"), If(MC Is Nothing, "", MC("mcname")), If(MC Is Nothing, "", MC("mccontactname")),
                                If(MC Is Nothing, "", MC("MCTelephone")), If(MC Is Nothing, "", MC("MCEmail")))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

#Region "Exchange rates"

    ''' <summary>
    ''' Adds a conversion rate between two currencies to the account's list; the new row's ID.
    ''' </summary>
    Public Function AddCurrencyConversion(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal Rate As Decimal) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If Trim(FromCurrency) = "" OrElse Trim(ToCurrency) = "" Then Throw New Exception("Both currencies are needed.")
            If Rate <= 0 Then Throw New Exception("The rate must be greater than zero.")
            Dim Conversions As DataTable = Store.Table("CurrencyConversions")
            Dim R As DataRow = Conversions.NewRow
            R("ID") = Store.NewID(Conversions)
            R("UserID") = UserID
            R("FromCurrency") = Trim(FromCurrency).ToUpperInvariant
            R("ToCurrency") = Trim(ToCurrency).ToUpperInvariant
            R("Rate") = Rate
            Conversions.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

#End Region

#Region "Descriptions"

    ''' <summary>
    ''' The descriptions (ID, title) of one set of a property the account sees, in their order.
    ''' Apostrophes in titles go as "/SQ".
    ''' </summary>
    Public Function GetDescriptions(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Result As New DataTable("Descriptions")
            Result.Columns.Add("ID", GetType(Integer))
            Result.Columns.Add("title", GetType(String))
            If Store.PropertiesOf(UserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then
                For Each R As DataRow In Store.Table("Descriptions").Rows.Cast(Of DataRow).Where(Function(D) CInt(D("PropertyID")) = PropertyID AndAlso CInt(D("DescriptionSetID")) = DescriptionSetID).
                                             OrderBy(Function(D) CInt(D("SortOrder"))).ThenBy(Function(D) CInt(D("ID")))
                    Result.Rows.Add(R("ID"), CStr(R("Title")).Replace("'", "/SQ"))
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' One description's HTML, with its markup escaped as the client expects ("&lt;" as "/[",
    ''' "&gt;" as "/]", quotes as "/#", apostrophes as "/SQ"); "" when the account doesn't see it.
    ''' </summary>
    Public Function GetDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            If Not Store.PropertiesOf(CInt(User("ID"))).Any(Function(P) CInt(P("ID")) = PropertyID) Then Return ""
            Dim R As DataRow = Store.Table("Descriptions").Rows.Cast(Of DataRow).FirstOrDefault(Function(D) CInt(D("ID")) = DescriptionID AndAlso CInt(D("PropertyID")) = PropertyID)
            If R Is Nothing Then Return ""
            Return CStr(R("Description")).Replace("<", "/[").Replace(">", "/]").Replace("""", "/#").Replace("'", "/SQ")
        End SyncLock
    End Function

#End Region

#Region "Report sources"

    ''' <summary>
    ''' A property's owner account for a year (table Escrow: ID, StatementDate, Category, Description,
    ''' Credit, Debit, by date) with the balances before and after it. In OwnerMode the owner sees the
    ''' year only up to the property's last finalized month end; ErrorMessage says why there is
    ''' nothing to see.
    ''' </summary>
    Public Function GetEscrowAnnualAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal GetYear As Integer, ByVal OwnerMode As Boolean) As strucEscrowAccount
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As New strucEscrowAccount With {.ErrorMessage = ""}
            Dim P As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P Is Nothing Then
                Result.ErrorMessage = "There is no property with ID " & PropertyID
                Return Result
            End If
            Dim StartDate As New Date(GetYear, 1, 1)
            Dim EndDate As New Date(GetYear, 12, 31)
            If Not IsDBNull(P("LastMonthEnd")) Then Result.MonthEndDate = CDate(P("LastMonthEnd")).Date
            If OwnerMode Then
                If IsDBNull(P("LastMonthEnd")) OrElse Result.MonthEndDate < StartDate Then
                    Result.ErrorMessage = "No month of " & GetYear & " has been finalized yet."
                    Return Result
                End If
                If Result.MonthEndDate < EndDate Then EndDate = Result.MonthEndDate
            End If

            Dim Account As DataTable = NewTable("Escrow", "ID:Int32 StatementDate:DateTime Category:String Description:String Credit:Decimal Debit:Decimal")
            Dim Entries = Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(E) CInt(E("PropertyID")) = PropertyID AndAlso InRange(E("StatementDate"), StartDate, EndDate))
            For Each E As DataRow In Entries.OrderBy(Function(R) CDate(R("StatementDate"))).ThenBy(Function(R) CInt(R("ID")))
                Account.Rows.Add(E("ID"), E("StatementDate"), Store.EscrowCategoryName(CInt(E("Category"))), E("Description"), E("Credit"), E("Debit"))
            Next
            Result.EscrowAccount = Pack(Account)
            Result.OpeningBalance = Store.EscrowBalance(PropertyID, StartDate.AddDays(-1))
            Result.EndingBalance = Store.EscrowBalance(PropertyID, EndDate)
            Result.Balance = Result.EndingBalance
            Result.AnnualReportStartDate = StartDate
            Result.AnnualReportEndDate = EndDate
            Result.ShowAmountToOwnerOnStatement = CBool(P("ShowAmountToOwnerOnStatement"))
            Return Result
        End SyncLock
    End Function

    ''' <summary>
    ''' The tax (GetTaxType) due for a month on the bookings arriving in it at the properties of one of
    ''' the company's tax regions (those whose Location is the region's): per property the nights and
    ''' base rent of the owner's own bookings and of the company's (MCBookingsOnly: the company's
    ''' only) and the tax at the region's rate; then the total, the collection allowance the region
    ''' grants (a percentage of it) and what is left to pay, with the company's contact details.
    ''' </summary>
    Public Function GetScheduleAReport(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal SelectMonth As Integer, ByVal SelectYear As Integer, ByVal SelectTaxRegion As Integer, ByVal MCBookingsOnly As Boolean, ByVal GetTaxType As enumTaxType) As strucScheduleA
        SyncLock Store.Lock
            Dim MC As DataRow = Store.SignedIn(Username, password, MCUserID)
            Dim Region As DataRow = Store.Table("TaxRegions").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = SelectTaxRegion AndAlso CInt(R("MCUserID")) = MCUserID)
            ' No region chosen (a company that has set none up): a report of no properties.
            If Region Is Nothing Then Region = Store.Table("TaxRegions").NewRow
            Dim Rate As Decimal = CDec(Region({"SalesTaxRate", "TouristTaxRate", "OtherTaxRate"}(GetTaxType)))
            Dim StartDate As New Date(SelectYear, SelectMonth, 1)
            Dim EndDate As Date = StartDate.AddMonths(1).AddDays(-1)

            Dim Result As DataTable = NewTable("ScheduleA", "PropertyID:Int32 Location:String PropertyAddress1:String OwnerName:String TouristTaxAccount:String OwnerNights:Int32 MCNights:Int32 " &
                                                            "OwnerAmount:Decimal MCAmount:Decimal TotalBaseRate:Decimal TotalTouristTax:Decimal")
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = Store.BookingsOf(MCUserID).Where(Function(X) InRange(X.Key("DateFrom"), StartDate, EndDate) AndAlso Not IsDBNull(X.Key("DateTo"))).ToList
            Dim InRegion = Store.PropertiesOf(MCUserID).Where(Function(P) Region.RowState <> DataRowState.Detached AndAlso String.Equals(CStr(P("Location")).Trim, CStr(Region("Location")).Trim, StringComparison.OrdinalIgnoreCase))
            For Each P As DataRow In InRegion.OrderBy(Function(R) Store.NameOfProperty(R))
                Dim OwnerNights As Integer = 0
                Dim MCNights As Integer = 0
                Dim OwnerAmount As Decimal = 0D
                Dim MCAmount As Decimal = 0D
                For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings.Where(Function(Y) Y.Value Is P)
                    Dim Nights As Integer = (CDate(X.Key("DateTo")).Date - CDate(X.Key("DateFrom")).Date).Days
                    If CBool(X.Key("OwnerBooking")) Then
                        If MCBookingsOnly Then Continue For
                        OwnerNights += Nights
                        OwnerAmount += CDec(X.Key("BaseRentalAmount"))
                    Else
                        MCNights += Nights
                        MCAmount += CDec(X.Key("BaseRentalAmount"))
                    End If
                Next
                Dim Total As Decimal = OwnerAmount + MCAmount
                Result.Rows.Add(P("ID"), P("Location"), P("PropertyAddress1"), Store.OwnerNameOf(P), P("TouristTaxAccount"), OwnerNights, MCNights,
                                OwnerAmount, MCAmount, Total, Math.Round(Total * Rate / 100D, 2))
            Next

            Dim Report As New strucScheduleA With {.ds = Pack(Result), .TouristTaxRate = Rate}
            Report.TotalTaxCollected = Result.Rows.Cast(Of DataRow).Sum(Function(R) CDec(R("TotalTouristTax")))
            Report.CollectionAllowance = Math.Round(Report.TotalTaxCollected * CDec(Region("CollectionAllowance")) / 100D, 2)
            Report.TotalTaxDue = Report.TotalTaxCollected - Report.CollectionAllowance
            Report.MCDetails = New strucMCContactDetails With {
                .CompanyName = CStr(MC("mcname")), .FirstName = CStr(MC("FirstName")), .LastName = CStr(MC("LastName")),
                .FullName = (CStr(MC("FirstName")) & " " & CStr(MC("LastName"))).Trim, .Telephone = CStr(MC("MCTelephone")),
                .EmailAddress = CStr(MC("MCEmail")), .DefaultDomainName = CStr(MC("DomainName")),
                .Address = String.Join(", ", {CStr(MC("mcaddress1")), CStr(MC("mcaddress2")), CStr(MC("MCCity")), (CStr(MC("MCState")) & " " & CStr(MC("MCZip"))).Trim}.Where(Function(S) S.Trim <> ""))}
            Return Report
        End SyncLock
    End Function

    ''' <summary>
    ''' Per property the company manages for an owner, the owner's tax details and the rent the owner
    ''' received in ReportYear (credits less debits of the owner-account category
    ''' RentalPaymentCategory), with the amount the company set instead (OverrideAmount, null for
    ''' none) for ReportYear. FormType is 1099 for an owner in the US, else 1042; Selected is for the caller.
    ''' </summary>
    Public Function Get1099And1042Report(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ReportYear As Integer, ByVal RentalPaymentCategory As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "Selected:Boolean PropertyID:Int32 MCPropertyName:String OwnerUserID:Int32 FirstName:String LastName:String Address1:String Address2:String " &
                                                             "City:String State:String ZipCode:String Country:String TINType:Int32 ITIN:String TINType1042:Int32 CountryCode1042:String " &
                                                             "FormType:String RentalIncome:Decimal OverrideAmount:Decimal ReportYear:Int32")
            Dim StartDate As New Date(ReportYear, 1, 1)
            Dim EndDate As New Date(ReportYear, 12, 31)
            Dim Entries As List(Of KeyValuePair(Of DataRow, DataRow)) = EscrowOf(UserID).Where(Function(X) CInt(X.Key("Category")) = RentalPaymentCategory AndAlso InRange(X.Key("StatementDate"), StartDate, EndDate)).ToList
            For Each P As DataRow In Store.PropertiesOf(UserID).Where(Function(R) CInt(R("UserID")) <> UserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Dim Owner As DataRow = Store.UserByID(CInt(P("UserID")))
                If Owner Is Nothing Then Continue For
                Dim Income As Decimal = Entries.Where(Function(X) X.Value Is P).Sum(Function(X) CDec(X.Key("Credit")) - CDec(X.Key("Debit")))
                Dim Override As DataRow = Store.Table("Overrides1099").Rows.Cast(Of DataRow).FirstOrDefault(Function(O) CInt(O("PropertyID")) = CInt(P("ID")) AndAlso CInt(O("ReportYear")) = ReportYear)
                Dim CountryCode As String = CStr(Owner("CountryCode1042")).Trim.ToUpperInvariant
                Result.Rows.Add(False, P("ID"), Store.NameOfProperty(P), Owner("ID"), Owner("FirstName"), Owner("LastName"), Owner("Address1"), Owner("Address2"),
                                Owner("City"), Owner("State"), Owner("ZipCode"), Owner("Country"), Owner("TINType"), Owner("ITIN"), Owner("TINType1042"), CountryCode,
                                If(CountryCode = "US", "1099", "1042"), Income, If(Override Is Nothing, DBNull.Value, Override("OverrideAmount")), ReportYear)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Per property the company manages for an owner, the owner-account balance at the last
    ''' finalized month end (DefaultBalance LastClosedMonth; none finalized: no balance) or today,
    ''' today's balance, the minimum the owner keeps in the account and what is owed to the owner
    ''' above it, proposed as the check amount (CheckPayableTo the owner). Selected, CheckNumber and
    ''' AmountInWords are for the caller.
    ''' </summary>
    Public Function GetPaymentsDueToOwnerReport(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DefaultBalance As eBalanceToGet) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "Selected:Boolean PropertyID:Int32 MCPropertyName:String MonthEndDate:DateTime Balance:Decimal TodaysBalance:Decimal CheckPayableTo:String " &
                                                             "MinOwnerAccountBalance:Decimal OwedToOwner:Decimal AmountToPayOwner:Decimal CheckNumber:Int32 AmountInWords:String")
            For Each P As DataRow In Store.PropertiesOf(UserID).Where(Function(R) CInt(R("UserID")) <> UserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Dim MonthEnd As Object = If(DefaultBalance = eBalanceToGet.Today, CObj(Date.Today), P("LastMonthEnd"))
                Dim Balance As Decimal = If(IsDBNull(MonthEnd), 0D, Store.EscrowBalance(CInt(P("ID")), CDate(MonthEnd)))
                Dim Owed As Decimal = If(IsDBNull(MonthEnd), 0D, Math.Max(0D, Balance - CDec(P("MinOwnerAccountBalance"))))
                Result.Rows.Add(False, P("ID"), Store.NameOfProperty(P), MonthEnd, Balance, Store.EscrowBalance(CInt(P("ID")), Date.Today), Store.OwnerNameOf(P),
                                P("MinOwnerAccountBalance"), Owed, Owed, DBNull.Value, "")
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The works orders (table WorksOrders) of the properties the account sees (PropertyID > 0: that
    ''' one) starting from dteStart to dteEnd, open ones only unless ReturnComplete, only those
    ''' shown to the owner in OwnerMode; WOID > 0 gives that order alone. Subject is the stored
    ''' Name; Category names the owner-account category; Markup is the owner's charge less the cost.
    ''' </summary>
    Public Function GetWorksOrders(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnComplete As Boolean, ByVal WOID As Integer, ByVal OwnerMode As Boolean, ByVal dteStart As Date, ByVal dteEnd As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = Store.Table("WorksOrders").Clone
            Result.Columns("Name").ColumnName = "Subject"
            Result.Columns.Add("MCPropertyName", GetType(String))
            Result.Columns.Add("Category", GetType(String))
            Result.Columns.Add("Markup", GetType(Decimal))
            Result.Columns.Add("IsComplete", GetType(Boolean))
            Dim Orders = Store.Table("WorksOrders").Rows.Cast(Of DataRow).Where(
                Function(W) Properties.ContainsKey(CInt(W("PropertyID"))) AndAlso (PropertyID <= 0 OrElse CInt(W("PropertyID")) = PropertyID) AndAlso
                            (Not OwnerMode OrElse CBool(W("WOVisibleToOwner"))) AndAlso
                            If(WOID > 0, CInt(W("ID")) = WOID, (ReturnComplete OrElse Not True.Equals(W("Complete"))) AndAlso InRange(W("DateFrom"), dteStart, dteEnd)))
            For Each W As DataRow In Orders.OrderBy(Function(R) DateOf(R("DateFrom"))).ThenBy(Function(R) CInt(R("ID")))
                Dim Row As DataRow = Result.Rows.Add(W.ItemArray)
                Row("MCPropertyName") = Store.NameOfProperty(Properties(CInt(W("PropertyID"))))
                Row("Category") = Store.EscrowCategoryName(CInt(W("WOEscrowCategory")))
                Row("Markup") = CDec(W("WOEscrowCharge")) - CDec(W("WOCostPrice"))
                Row("IsComplete") = W("Complete")
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' One booking of a property the account sees (table Booking: ArrivalDate and DepartureDate are
    ''' its dates); no row when there is none.
    ''' </summary>
    Public Function GetBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Booking", "ID:Int32 PropertyID:Int32 MCPropertyName ArrivalDate:DateTime DepartureDate:DateTime Name ArrivalTime DepartureTime NumAdults NumChildren " &
                                                          "Telephone Email Address Comments BookingCategory")
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(UserID)
                Dim B As DataRow = X.Key
                If CInt(B("ID")) <> BookingID OrElse CInt(B("PropertyID")) <> PropertyID Then Continue For
                Result.Rows.Add(B("ID"), B("PropertyID"), Store.NameOfProperty(X.Value), B("DateFrom"), B("DateTo"), B("Name"), B("ArrivalTime"), B("DepartureTime"),
                                B("NumAdults"), B("NumChildren"), B("Telephone"), B("Email"), B("Address"), B("Comments"), B("BookingCategory"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The photos uploaded for a property the account sees (BookingID > 0: for that booking), each
    ''' with its booking's guest and arrival date, oldest first. An owner whose property a company
    ''' manages sees only those shown to owners.
    ''' </summary>
    Public Function GetUploadedImages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("UploadedImages", "ID:Int32 PropertyID:Int32 BookingID:Int32 Name:String DateFrom:DateTime FileName:String DateUploaded:DateTime Comments:String VisibleToOwner:Boolean")
            Dim P As DataRow = Store.PropertiesOf(UserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P IsNot Nothing Then
                Dim OwnerOnly As Boolean = CInt(P("MCUserID")) > 0 AndAlso CInt(P("MCUserID")) <> UserID
                Dim Images = Store.Table("UploadedImages").Rows.Cast(Of DataRow).Where(
                    Function(I) CInt(I("PropertyID")) = PropertyID AndAlso (BookingID <= 0 OrElse CInt(I("BookingID")) = BookingID) AndAlso (Not OwnerOnly OrElse CBool(I("VisibleToOwner"))))
                For Each I As DataRow In Images.OrderBy(Function(R) DateOf(R("DateUploaded"))).ThenBy(Function(R) CInt(R("ID")))
                    Dim B As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CInt(I("BookingID")) AndAlso CInt(R("PropertyID")) = PropertyID)
                    Result.Rows.Add(I("ID"), I("PropertyID"), I("BookingID"), If(B Is Nothing, "", B("Name")), If(B Is Nothing, DBNull.Value, B("DateFrom")),
                                    I("FileName"), I("DateUploaded"), I("Comments"), I("VisibleToOwner"))
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Bookings departing in the period (table DeparturesAndCleans) with the cleaner of the
    ''' property's clean on the departure day (CleanerID > 0: only that cleaner's), the property's
    ''' next arrival and whether it arrives the same day (B2B); by cleaner, date and property.
    ''' </summary>
    Public Function Report_DeparturesAndCleans(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer) As DataSet
        SyncLock Store.Lock
            Dim All As List(Of KeyValuePair(Of DataRow, DataRow)) = SelectBookings(Username, Password, MCUserID, Function(B, P) True)
            Dim Result As DataTable = NewTable("DeparturesAndCleans", "DepartureDate:DateTime MCPropertyName Name Address Cleaner:String NextBookingArrive:DateTime B2B:Boolean")
            Dim Rows As New List(Of Object())
            For Each X As KeyValuePair(Of DataRow, DataRow) In All
                If Not InRange(X.Key("DateTo"), StartDate, EndDate) Then Continue For
                Dim Departure As Date = CDate(X.Key("DateTo")).Date
                Dim PropertyID As Integer = CInt(X.Value("ID"))
                Dim Clean As DataRow = Store.Table("Cleans").Rows.Cast(Of DataRow).FirstOrDefault(
                    Function(C) CInt(C("PropertyID")) = PropertyID AndAlso Not IsDBNull(C("Date")) AndAlso CDate(C("Date")).Date = Departure)
                If CleanerID > 0 AndAlso (Clean Is Nothing OrElse CInt(Clean("CleanerID")) <> CleanerID) Then Continue For
                Dim NextBooking = All.Where(Function(Y) CInt(Y.Value("ID")) = PropertyID AndAlso Y.Key IsNot X.Key AndAlso DateOf(Y.Key("DateFrom")).Date >= Departure).
                                      OrderBy(Function(Y) DateOf(Y.Key("DateFrom"))).FirstOrDefault
                Dim NextArrival As Object = If(NextBooking.Key Is Nothing, DBNull.Value, NextBooking.Key("DateFrom"))
                Dim Address As String = String.Join(", ", {CStr(X.Value("PropertyAddress1")), CStr(X.Value("PropertyAddress2")), CStr(X.Value("PropertyCity"))}.Where(Function(S) S.Trim <> ""))
                Rows.Add(New Object() {Departure, Store.NameOfProperty(X.Value), X.Key("Name"), Address, If(Clean Is Nothing, "", CStr(Clean("Cleaner"))), NextArrival,
                                       Not IsDBNull(NextArrival) AndAlso CDate(NextArrival).Date = Departure})
            Next
            For Each Values As Object() In Rows.OrderBy(Function(V) CStr(V(4))).ThenBy(Function(V) CDate(V(0))).ThenBy(Function(V) CStr(V(1)))
                Result.Rows.Add(Values)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' One table of the company's data for the custom reports' local copy, BUProcess naming the
    ''' proxy's BackupProcess (Users gives Owners, SecurePropertyDetails PropertyDetails,
    ''' EscrowLastMonthEnd EscrowLastFinalizedMonth). The tables carry the keys the report writer
    ''' relates them by: PropertyID, OwnerID of Owners and Properties, CleanerID of Cleaners and
    ''' CleanerContactID of Cleans. PropertyDetails' Item and AccountReference come encrypted with
    ''' the user's password, as the program keeps them. Inventory, invoices/assets and property
    ''' comments, which the data holds none of, give empty tables.
    ''' </summary>
    Public Function getCustomReportData(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As String) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim OfTheProperties As Func(Of String, IEnumerable(Of DataRow)) = Function(TableName) Store.Table(TableName).Rows.Cast(Of DataRow).Where(Function(R) Properties.ContainsKey(CInt(R("PropertyID"))))
            Dim Result As DataTable
            Select Case BUProcess
                Case "Properties"
                    Result = CopyOf("Properties", Properties.Values, "PropertyID:ID OwnerID:UserID")
                Case "Users"
                    Dim Owners As New HashSet(Of Integer)(Properties.Values.Select(Function(P) CInt(P("UserID"))))
                    Result = CopyOf("Users", Store.Table("Users").Rows.Cast(Of DataRow).Where(Function(U) CInt(U("ID")) = MCUserID OrElse Owners.Contains(CInt(U("ID")))), "OwnerID:ID")
                    Result.Columns.Remove("Password")
                Case "Bookings", "WorksOrders"
                    Result = CopyOf(BUProcess, OfTheProperties(BUProcess), "")
                Case "Cleans"
                    Result = CopyOf("Cleans", OfTheProperties("Cleans"), "CleanerContactID:CleanerID")
                Case "Contacts"
                    Result = CopyOf("Contacts", Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(C) CInt(C("MCUserID")) = MCUserID), "")
                Case "Cleaners"
                    Result = CopyOf("Contacts", Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(C) CInt(C("MCUserID")) = MCUserID AndAlso CInt(C("Category")) = DataStore.CleanerCategory), "CleanerID:ID")
                Case "CreditCardPayments"
                    Result = CopyOf("CCPayments", OfTheProperties("CCPayments"), "")
                Case "Escrow"
                    Result = CopyOf("EscrowTransactions", OfTheProperties("EscrowTransactions"), "")
                Case "EscrowLastMonthEnd"
                    Result = NewTable("EscrowLastFinalizedMonth", "PropertyID:Int32 LastMonthEnd:DateTime")
                    For Each P As DataRow In Properties.Values
                        Result.Rows.Add(P("ID"), P("LastMonthEnd"))
                    Next
                Case "SecurePropertyDetails"
                    Result = CopyOf("SecurePropertyDetails", OfTheProperties("SecurePropertyDetails"), "")
                    For Each R As DataRow In Result.Rows
                        R("Item") = EncryptedWith(CStr(R("Item")), Password)
                        R("AccountReference") = EncryptedWith(CStr(R("AccountReference")), Password)
                    Next
                Case "Inventory", "InvoicesAssetsAndWarranties", "PropertyComments"
                    Result = NewTable(BUProcess, "ID:Int32 PropertyID:Int32")
                Case Else
                    Throw New Exception("Custom report data of " & BUProcess & " is not provided.")
            End Select
            Result.TableName = If(BUProcess = "Users", "Owners", If(BUProcess = "SecurePropertyDetails", "PropertyDetails", If(BUProcess = "EscrowLastMonthEnd", "EscrowLastFinalizedMonth", BUProcess)))
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The rows of a stored table as a new table, with key columns added ("Key:Column" takes the
    ''' key's values from that column).
    ''' </summary>
    Private Function CopyOf(ByVal TableName As String, ByVal Rows As IEnumerable(Of DataRow), ByVal Keys As String) As DataTable
        Dim Result As DataTable = Store.Table(TableName).Clone
        Dim Pairs = Keys.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(K) K.Split(":"c)).ToList
        For Each Pair As String() In Pairs
            If Not Result.Columns.Contains(Pair(0)) Then Result.Columns.Add(Pair(0), Store.Table(TableName).Columns(Pair(1)).DataType)
        Next
        For Each R As DataRow In Rows
            Dim Row As DataRow = Result.Rows.Add(R.ItemArray)
            For Each Pair As String() In Pairs
                Row(Pair(0)) = R(Pair(1))
            Next
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Text encrypted as the program encrypts what it keeps secret: triple DES (ECB) keyed with the
    ''' MD5 hash of the key, in Base64.
    ''' </summary>
    Private Shared Function EncryptedWith(ByVal Text As String, ByVal Key As String) As String
        Using Des As New System.Security.Cryptography.TripleDESCryptoServiceProvider, Md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
            Des.Key = Md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(Key))
            Des.Mode = System.Security.Cryptography.CipherMode.ECB
            Dim Bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(Text)
            Return Convert.ToBase64String(Des.CreateEncryptor.TransformFinalBlock(Bytes, 0, Bytes.Length))
        End Using
    End Function

#End Region

End Class
