' Stands in for the Cylavio web service: its data, one DataSet kept in an XML file (schema included)
' so that what one call saves the next call returns. Tables and columns are created on first use.
Imports System.Configuration
Imports System.IO
Imports System.Reflection

Partial Public Class DataStore

    Private ReadOnly FileName As String

    ''' <summary>
    ''' Every operation reads and writes the tables inside SyncLock Lock.
    ''' </summary>
    Private ReadOnly Data As New DataSet("CylavioData")
    Public ReadOnly Lock As New Object

    Public Sub New(ByVal FileName As String)
        Me.FileName = FileName
        If File.Exists(FileName) Then
            Data.ReadXml(FileName, XmlReadMode.ReadSchema)
        End If
        CreateTables()
        Save()
    End Sub

    Public Sub Save()
        Dim TempFile As String = FileName & ".tmp"
        Data.AcceptChanges()
        Data.WriteXml(TempFile, XmlWriteMode.WriteSchema)
        If File.Exists(FileName) Then File.Delete(FileName)
        File.Move(TempFile, FileName)
    End Sub

    ''' <summary>
    ''' Undoes what an operation that faulted changed since the last Save.
    ''' </summary>
    Public Sub Rollback()
        Data.RejectChanges()
    End Sub

    Public Function Table(ByVal Name As String) As DataTable
        Return Data.Tables(Name)
    End Function

    ''' <summary>
    ''' Next free value of a table's ID column (rows deleted in this operation left out).
    ''' </summary>
    Public Function NewID(ByVal T As DataTable) As Integer
        Dim MaxID As Integer = 0
        For Each R As DataRow In T.Select()
            If CInt(R("ID")) > MaxID Then MaxID = CInt(R("ID"))
        Next
        Return MaxID + 1
    End Function

#Region "Accounts"

    ''' <summary>
    ''' The account with this user name (any case) and password (exact), or Nothing.
    ''' </summary>
    Public Function FindUser(ByVal Username As String, ByVal Password As String) As DataRow
        For Each R As DataRow In Table("Users").Rows
            If String.Equals(CStr(R("UserName")), Username, StringComparison.OrdinalIgnoreCase) AndAlso CStr(R("Password")) = Password Then
                Return R
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The signed-in account for an operation that sends the credentials with the account's ID; anything
    ''' else is refused with a fault.
    ''' </summary>
    Public Function SignedIn(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataRow
        Dim R As DataRow = FindUser(Username, Password)
        If R Is Nothing OrElse CInt(R("ID")) <> UserID OrElse CBool(R("Locked")) Then
            Throw New Exception("Username or password incorrect")
        End If
        Return R
    End Function

    ''' <summary>
    ''' The signed-in account acting for an owner: the owner, or the management company that
    ''' manages the owner (the owner views a company opens).
    ''' </summary>
    Public Function SignedInFor(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer) As DataRow
        Dim R As DataRow = FindUser(Username, Password)
        Dim Owner As DataRow = UserByID(OwnerUserID)
        If R IsNot Nothing AndAlso Owner IsNot Nothing AndAlso CInt(Owner("MCUserID")) = CInt(R("ID")) Then Return SignedIn(Username, Password, CInt(R("ID")))
        Return SignedIn(Username, Password, OwnerUserID)
    End Function

    Public Function UserByID(ByVal UserID As Integer) As DataRow
        Return Table("Users").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = UserID)
    End Function

    ''' <summary>
    ''' A managed owner's management company, otherwise the account itself.
    ''' </summary>
    Public Function ManagingAccount(ByVal User As DataRow) As DataRow
        Dim MC As DataRow = UserByID(CInt(User("MCUserID")))
        Return If(MC, User)
    End Function

    ''' <summary>
    ''' The properties an account sees: those it owns and those its management company manages.
    ''' </summary>
    Public Function PropertiesOf(ByVal UserID As Integer) As List(Of DataRow)
        Return Table("Properties").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("UserID")) = UserID OrElse CInt(R("MCUserID")) = UserID).OrderBy(Function(R) CInt(R("ID"))).ToList
    End Function

#End Region

#Region "Tables"

    Private Sub CreateTables()
        Dim T As DataTable

        T = Define("settings")
        Column(T, "latestversion", GetType(Decimal))
        Column(T, "ExchangeRate", GetType(String))
        If T.Rows.Count = 0 Then
            T.Rows.Add(T.NewRow)
            T.Rows(0)("latestversion") = Decimal.Parse(If(ConfigurationManager.AppSettings("LatestVersion"), "0"), Globalization.CultureInfo.InvariantCulture)
            T.Rows(0)("ExchangeRate") = If(ConfigurationManager.AppSettings("ExchangeRate"), "")
        End If

        T = Define("rates")
        Column(T, "Currency", GetType(String))
        Column(T, "UnitsPerUSD", GetType(Decimal))
        If T.Rows.Count = 0 Then
            For Each Pair As String In If(ConfigurationManager.AppSettings("Rates"), "").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim Parts() As String = Pair.Split("="c)
                T.Rows.Add(Parts(0).Trim.ToUpperInvariant, Decimal.Parse(Parts(1), Globalization.CultureInfo.InvariantCulture))
            Next
        End If

        T = Define("Users")
        Column(T, "ID", GetType(Integer))
        For Each Name As String In {"UserName", "Password", "Title", "FirstName", "LastName", "Email", "Telephone",
                                    "Address1", "Address2", "City", "State", "County", "Country", "ZipCode", "Website", "ITIN"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "MCUserID", GetType(Integer), 0)
        Column(T, "MC", GetType(Boolean), False)
        Column(T, "DemoMode", GetType(Boolean), False)
        Column(T, "Locked", GetType(Boolean), False)
        Column(T, "UserType", GetType(String), "")
        Column(T, "WebSignUp", GetType(Boolean), False)
        Column(T, "DateAdded", GetType(Date))
        Column(T, "LastLogonDate", GetType(Date))
        For Each Name As String In {"mcname", "mcaddress1", "mcaddress2", "MCCity", "MCState", "MCZip", "mccontactname",
                                    "MCTelephone", "MCEmail", "MCWebsite", "DomainName", "BrandedLogoURL"}
            Column(T, Name, GetType(String), "")
        Next
        ' The owner's access levels, set by the management company that manages the owner.
        For Each Name As String In {"AllowWebControl", "AllowPropertyDetails", "AllowBookingsManager", "AllowQuotesManager"}
            Column(T, Name, GetType(Boolean), True)
        Next
        ' The account's own SecureTrack settings; its staff users are rows of AccessControl.
        Column(T, "EnableAccessControl", GetType(Boolean), False)
        Column(T, "GoToDashboardOnLogon", GetType(Boolean), False)
        ' Logons only from the account's IPRestrictions addresses: -1 on, 0 off (the values of 001's check box).
        Column(T, "RestrictIP", GetType(Integer), 0)

        T = Define("AccessControl")
        Column(T, "AccessControlID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "Description", GetType(String), "")
        Column(T, "UserPassword", GetType(String), "")
        Column(T, "Administrator", GetType(Boolean), False)
        Column(T, "Locked", GetType(Boolean), False)
        For Each Flag As String In AccessFlags()
            Column(T, Flag, GetType(Boolean), False)
        Next

        T = Define("Properties")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer), 0)
        For Each Name As String In {"PropertyName", "MCPropertyName", "PropertyAddress1", "PropertyAddress2", "PropertyCity",
                                    "PropertyState", "propertyzipcode", "PropertyCountry", "Telephone", "Comments"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "Bedrooms", GetType(Integer), 0)
        Column(T, "Bathrooms", GetType(Decimal), 0D)
        Column(T, "Currency", GetType(String), "USD")
        Column(T, "BookingsOnly", GetType(Boolean), False)
        Column(T, "video", GetType(Boolean), False)
        Column(T, "MCAllowOwnerToEditDetails", GetType(Boolean), True)
        Column(T, "DatePropertyAdded", GetType(Date))

        T = Define("Bookings")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "DateFrom", GetType(Date))
        Column(T, "DateTo", GetType(Date))
        Column(T, "Name", GetType(String), "")
        Column(T, "PoolHeat", GetType(Boolean), False)
        Column(T, "BookingRequirements", GetType(String), "")
        Column(T, "Comments", GetType(String), "")

        T = Define("Cleans")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "Date", GetType(Date))
        Column(T, "Cleaner", GetType(String), "")
        Column(T, "GuestName", GetType(String), "")
        Column(T, "Comments", GetType(String), "")

        T = Define("WorksOrders")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "Name", GetType(String), "")
        Column(T, "DateFrom", GetType(Date))
        Column(T, "Complete", GetType(Boolean), False)
        Column(T, "Comments", GetType(String), "")

        T = Define("Contacts")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        For Each Name As String In {"FirstName", "LastName", "CompanyName", "FileAs", "EmailAddress", "Website", "Telephone1",
                                    "CategoryName", "SubCategoryName"}
            Column(T, Name, GetType(String), "")
        Next

        T = Define("Schedule")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "ResourceID", GetType(Integer))
        Column(T, "StartDate", GetType(Date))
        Column(T, "EndDate", GetType(Date))
        For Each Name As String In {"Subject", "Description", "Location", "RecurrenceInfo", "ReminderInfo"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "AllDay", GetType(Boolean), False)
        Column(T, "Label", GetType(Integer), 0)
        Column(T, "Status", GetType(Integer), 0)
        Column(T, "Type", GetType(Integer), 0)

        CreateCreditCardTables()
        CreateReportTables()
        CreateReportSourceTables()
        CreateBookingsAreaTables()
        CreateBookingsScheduleAreaTables()
        CreateOwnerAccountsAreaTables()
        CreateWorksOrdersAreaTables()
        CreatePropertiesAreaTables()
        CreateSettingsAreaTables()
        CreateQuotesAreaTables()
        CreateWebsiteAreaTables()
        CreateAccountingAreaTables()
        CreateExchangeAreaTables()
        CreateDashboardAreaTables()
        CreateWebPagesAreaTables()
        CreateQuoteSummaryAreaTables()
        CreateChangeTrackingAreaTables()
    End Sub

    ''' <summary>
    ''' The section flags of sAccessControl: its Boolean members after Locked.
    ''' </summary>
    Public Shared Function AccessFlags() As List(Of String)
        Dim Flags As New List(Of String)
        For Each F As FieldInfo In GetType(sAccessControl).GetFields()
            If F.FieldType Is GetType(Boolean) AndAlso Array.IndexOf({"EnableAccessControl", "Administrator", "Locked"}, F.Name) < 0 Then
                Flags.Add(F.Name)
            End If
        Next
        Return Flags
    End Function

    Private Function Define(ByVal Name As String) As DataTable
        If Not Data.Tables.Contains(Name) Then Data.Tables.Add(Name)
        Return Data.Tables(Name)
    End Function

    Private Sub Column(ByVal T As DataTable, ByVal Name As String, ByVal ColumnType As Type, Optional ByVal DefaultValue As Object = Nothing)
        If T.Columns.Contains(Name) Then Exit Sub
        Dim C As DataColumn = T.Columns.Add(Name, ColumnType)
        If DefaultValue IsNot Nothing Then
            C.DefaultValue = DefaultValue
            For Each R As DataRow In T.Rows
                R(C) = DefaultValue
            Next
        End If
    End Sub

#End Region

#Region "Credit card payments"

    ''' <summary>
    ''' The guests' card payments (sent in from the payment page), the payment page options and email
    ''' templates of each management company, its accepted cards with their fee percentages, its
    ''' merchant account, and what a payment is entered as: guest payments on bookings and owner
    ''' account (escrow) entries. Emails holds the notifications the service sends.
    ''' </summary>
    Private Sub CreateCreditCardTables()
        Dim T As DataTable

        T = Define("CCPayments")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "BookingID", GetType(Integer), 0)
        Column(T, "PaymentType", GetType(Integer), 0)
        Column(T, "Status", GetType(Integer), 0)
        Column(T, "DateAdded", GetType(Date))
        Column(T, "StatusDate", GetType(Date))
        Column(T, "ArrivalDate", GetType(Date))
        Column(T, "Amount", GetType(Decimal), 0D)
        Column(T, "RefundAmount", GetType(Decimal), 0D)
        For Each Name As String In {"GuestName", "Email", "CardType", "CardNumber", "ExpiryDate", "SecurityCode", "NameOnCard",
                                    "BAddress", "Comments", "AuthCode", "Code"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "EnteredIntoEscrow", GetType(Boolean), False)
        Column(T, "EnteredIntoGuestPayment", GetType(Boolean), False)

        T = Define("CCFormSettings")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "TextAboveCCForm", GetType(String), "")
        Column(T, "TextBelowCCForm", GetType(String), "")
        Column(T, "CCScreenEnabled", GetType(Boolean), True)
        Column(T, "CCFormBehaviour", GetType(Integer), 0)

        T = Define("CCEmailTemplates")
        Column(T, "MCUserID", GetType(Integer))
        For Each Name As String In CCTemplateNames
            Column(T, Name, GetType(String), "")
            Column(T, Name & "Subject", GetType(String), "")
            Column(T, Name & "TemplateEnabled", GetType(Boolean), False)
            If Name.EndsWith("Submitted") Then
                Column(T, Name & "NotifyOwner", GetType(Boolean), False)
            Else
                Column(T, Name & "Owner", GetType(String), "")
            End If
        Next

        T = Define("MCCreditCards")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "CardType", GetType(String), "")
        Column(T, "Percentage", GetType(Decimal), 0D)

        ' A company whose PEMFile is set has a merchant account: its card payments are charged
        ' through the card processor. The processor stand-in declines every charge unless
        ' GatewayApproves is set, which no operation and no setting does (tests set it in the data).
        T = Define("MerchantAccounts")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "PEMFile", GetType(String), "")
        Column(T, "GatewayApproves", GetType(Boolean), False)

        T = Define("GuestPayments")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "BookingID", GetType(Integer))
        Column(T, "PaymentReceivedDate", GetType(Date))
        Column(T, "Description", GetType(String), "")
        Column(T, "C1Amount", GetType(Decimal), 0D)
        Column(T, "PaymentType", GetType(Integer), 0)
        Column(T, "CCPaymentID", GetType(Integer), 0)

        T = Define("EscrowTransactions")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "StaffID", GetType(Integer), 0)
        Column(T, "StatementDate", GetType(Date))
        Column(T, "Category", GetType(Integer), 0)
        Column(T, "Description", GetType(String), "")
        Column(T, "Credit", GetType(Decimal), 0D)
        Column(T, "Debit", GetType(Decimal), 0D)
        Column(T, "ContactID", GetType(Integer), 0)
        Column(T, "BookingID", GetType(Integer), 0)
        Column(T, "GuestPaymentID", GetType(Integer), 0)
        Column(T, "CCPaymentID", GetType(Integer), 0)

        T = Define("Emails")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "ToAddress", GetType(String), "")
        Column(T, "Subject", GetType(String), "")
        Column(T, "Body", GetType(String), "")
        Column(T, "DateSent", GetType(Date))
    End Sub

    ''' <summary>
    ''' The email templates, one set of columns each (the panel's template tabs).
    ''' </summary>
    Public Shared ReadOnly CCTemplateNames() As String = {"RentalPaymentSubmitted", "SecurityDepositSubmitted", "PaymentApproved",
        "PaymentDeclined", "RentalPaymentRefunded", "SecurityDepositAuthorized", "SecurityDepositDeclined"}

    ''' <summary>
    ''' A card payment on one of the properties the company sees, or Nothing.
    ''' </summary>
    Public Function CCPaymentOf(ByVal MCUserID As Integer, ByVal CCPaymentID As Integer) As DataRow
        Dim R As DataRow = Table("CCPayments").Rows.Cast(Of DataRow).FirstOrDefault(Function(P) CInt(P("ID")) = CCPaymentID)
        If R Is Nothing Then Return Nothing
        If Not PropertiesOf(MCUserID).Any(Function(P) CInt(P("ID")) = CInt(R("PropertyID"))) Then Return Nothing
        Return R
    End Function

    ''' <summary>
    ''' The company's row of a settings table (CCFormSettings, CCEmailTemplates); a new row holding
    ''' the defaults, not yet added, when it has none.
    ''' </summary>
    Public Function SettingsRowOf(ByVal TableName As String, ByVal MCUserID As Integer) As DataRow
        Dim T As DataTable = Table(TableName)
        Dim R As DataRow = T.Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("MCUserID")) = MCUserID)
        If R Is Nothing Then
            R = T.NewRow
            R("MCUserID") = MCUserID
        End If
        Return R
    End Function

    ''' <summary>
    ''' The merchant account row of a company with a certificate file, or Nothing.
    ''' </summary>
    Public Function MerchantAccountOf(ByVal MCUserID As Integer) As DataRow
        Return Table("MerchantAccounts").Rows.Cast(Of DataRow).FirstOrDefault(Function(M) CInt(M("MCUserID")) = MCUserID AndAlso CStr(M("PEMFile")) <> "")
    End Function

    ''' <summary>
    ''' Sets a payment's status, dates it and adds the note to its comments.
    ''' </summary>
    Public Sub SetCCStatus(ByVal Payment As DataRow, ByVal Status As Integer, ByVal Note As String)
        Payment("Status") = Status
        Payment("StatusDate") = Date.Now
        Payment("Comments") = CStr(Payment("Comments")) & Format(Date.Now, "dd MMM yy") & " - " & Note & vbNewLine
    End Sub

    ''' <summary>
    ''' Sends (into Emails) the guest's and the owner's notification of a payment's new status, from
    ''' the company's template for it when that template is enabled. Tags such as [GuestName] take the
    ''' payment's values.
    ''' </summary>
    Public Sub NotifyCCStatus(ByVal MCUserID As Integer, ByVal Payment As DataRow, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean)
        If Not NotifyOwner And Not NotifyGuest Then Exit Sub
        Dim Deposit As Boolean = CInt(Payment("PaymentType")) = 1
        Dim Name As String
        Select Case CInt(Payment("Status"))
            Case 1
                Name = "PaymentApproved"
            Case 2
                Name = "SecurityDepositAuthorized"
            Case 3
                Name = If(Deposit, "SecurityDepositDeclined", "PaymentDeclined")
            Case 4
                Name = "RentalPaymentRefunded"
            Case Else
                Exit Sub
        End Select
        Dim Templates As DataRow = SettingsRowOf("CCEmailTemplates", MCUserID)
        If Not CBool(Templates(Name & "TemplateEnabled")) Then Exit Sub

        Dim Prop As DataRow = Table("Properties").Rows.Cast(Of DataRow).First(Function(P) CInt(P("ID")) = CInt(Payment("PropertyID")))
        Dim MC As DataRow = UserByID(MCUserID)
        Dim Number As String = CStr(Payment("CardNumber"))
        Dim Tags As New Dictionary(Of String, String) From {
            {"[GuestName]", CStr(Payment("GuestName"))},
            {"[AmountPaid]", Format(Amount, "0.00")},
            {"[TodaysDate]", Format(Date.Today, "dd MMM yyyy")},
            {"[Last4Digits]", If(Number.Length > 4, Number.Substring(Number.Length - 4), Number)},
            {"[PropertyID]", CStr(Prop("ID"))},
            {"[PropertyName]", If(CStr(Prop("MCPropertyName")) <> "", CStr(Prop("MCPropertyName")), CStr(Prop("PropertyName")))},
            {"[ArrivalDate]", If(IsDBNull(Payment("ArrivalDate")), "", Format(Payment("ArrivalDate"), "dd MMM yyyy"))},
            {"[MCCompanyName]", If(MC Is Nothing, "", CStr(MC("mcname")))},
            {"[CurrencySymbol]", CStr(Prop("Currency"))},
            {"[CurrencyName]", CStr(Prop("Currency"))}}
        Dim Fill = Function(Text As String) As String
                       For Each Tag As KeyValuePair(Of String, String) In Tags
                           Text = Text.Replace(Tag.Key, Tag.Value)
                       Next
                       Return Text
                   End Function

        Dim Subject As String = Fill(CStr(Templates(Name & "Subject")))
        If NotifyGuest AndAlso CStr(Payment("Email")) <> "" Then
            AddEmail(MCUserID, CStr(Payment("Email")), Subject, Fill(CStr(Templates(Name))))
        End If
        Dim Owner As DataRow = UserByID(CInt(Prop("UserID")))
        If NotifyOwner AndAlso Owner IsNot Nothing AndAlso CStr(Owner("Email")) <> "" Then
            AddEmail(MCUserID, CStr(Owner("Email")), Subject, Fill(CStr(Templates(Name & "Owner"))))
        End If
    End Sub

    ''' <summary>
    ''' The company's accepted cards with their fee percentages (CreditCardTypes: ID, MCUserID,
    ''' CardType, Percentage).
    ''' </summary>
    Public Function CreditCardTypesOf(ByVal MCUserID As Integer) As DataSet
        Dim Cards As DataTable = Table("MCCreditCards").Clone
        Cards.TableName = "CreditCardTypes"
        For Each R As DataRow In Table("MCCreditCards").Rows
            If CInt(R("MCUserID")) = MCUserID Then Cards.Rows.Add(R.ItemArray)
        Next
        Dim Ds As New DataSet
        Ds.Tables.Add(Cards)
        Ds.AcceptChanges()
        Return Ds
    End Function

    ''' <summary>
    ''' An email from the company, kept with the notifications the service sends.
    ''' </summary>
    Public Sub AddEmail(ByVal MCUserID As Integer, ByVal ToAddress As String, ByVal Subject As String, ByVal Body As String)
        Dim Emails As DataTable = Table("Emails")
        Dim R As DataRow = Emails.NewRow
        R("ID") = NewID(Emails)
        R("MCUserID") = MCUserID
        R("ToAddress") = ToAddress
        R("Subject") = Subject
        R("Body") = Body
        R("DateSent") = Date.Now
        Emails.Rows.Add(R)
    End Sub

#End Region

#Region "Reports, schedule, CRS search, exchange rates and descriptions"

    ''' <summary>
    ''' What the report operations read beyond the columns above: each booking's party, times,
    ''' contact details, charges, agent and deposit; the booked extras; the properties' location,
    ''' licence, rates, manager, commission and search features; the owner-account categories; and
    ''' the lookups of the property search, the exchange rates and the property descriptions.
    ''' </summary>
    Private Sub CreateReportTables()
        Dim T As DataTable

        T = Define("Properties")
        For Each Name As String In {"Location", "Image", "HotelLicense", "PropertyManager"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "HotelLicenseExpiry", GetType(Date))
        Column(T, "MinOwnerAccountBalance", GetType(Decimal), 0D)
        Column(T, "CommissionPercent", GetType(Decimal), 0D)
        Column(T, "Sleeps", GetType(Integer), 0)
        For Each Name As String In {"PropertyTypeID", "CommunityID", "PropertyClass"}
            Column(T, Name, GetType(Integer), 0)
        Next
        For Each Name As String In {"Pool", "Spa", "GasFree", "GamesRoom", "Internet", "CRSEnabled"}
            Column(T, Name, GetType(Boolean), False)
        Next

        T = Define("Bookings")
        Column(T, "NumAdults", GetType(Integer), 0)
        Column(T, "NumChildren", GetType(Integer), 0)
        For Each Name As String In {"ArrivalTime", "DepartureTime", "Telephone", "Email", "Address", "AgentName"}
            Column(T, Name, GetType(String), "")
        Next
        Column(T, "DateAdded", GetType(Date))
        Column(T, "BalanceDueDate", GetType(Date))
        For Each Name As String In {"TotalCharge", "BaseRentalAmount", "SecurityDeposit", "NetRentalRate", "AgentRentalRate"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        Column(T, "DepositRefunded", GetType(Boolean), False)

        T = Define("BookingExtras")
        Column(T, "ID", GetType(Integer))
        Column(T, "BookingID", GetType(Integer))
        Column(T, "CartItemID", GetType(Integer), 0)
        Column(T, "ItemDescription", GetType(String), "")
        Column(T, "Qty", GetType(Integer), 0)
        Column(T, "TotalPrice", GetType(Decimal), 0D)

        T = Define("PropertyRates")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "DateFrom", GetType(Date))
        Column(T, "DateTo", GetType(Date))
        Column(T, "NightlyRate", GetType(Decimal), 0D)
        Column(T, "WeeklyRate", GetType(Decimal), 0D)
        Column(T, "MinNights", GetType(Integer), 0)

        T = Define("Cleans")
        Column(T, "CleanerID", GetType(Integer), 0)

        T = Define("GuestPayments")
        Column(T, "PaymentMethod", GetType(String), "")

        T = Define("EscrowCategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "Category", GetType(String), "")

        ' The property search lists, shared by all accounts.
        T = Define("PropertyTypes")
        Column(T, "ID", GetType(Integer))
        Column(T, "Type", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Name As String In {"Villa", "House", "Townhouse", "Condo", "Apartment"}
                T.Rows.Add(T.Rows.Count + 1, Name)
            Next
        End If
        T = Define("PropertyClasses")
        Column(T, "ID", GetType(Integer))
        Column(T, "Class", GetType(String), "")
        If T.Rows.Count = 0 Then
            For Each Name As String In {"Standard", "Executive", "Luxury"}
                T.Rows.Add(T.Rows.Count + 1, Name)
            Next
        End If
        T = Define("Communities")
        Column(T, "ID", GetType(Integer))
        Column(T, "Community", GetType(String), "")

        T = Define("CurrencyConversions")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "FromCurrency", GetType(String), "")
        Column(T, "ToCurrency", GetType(String), "")
        Column(T, "Rate", GetType(Decimal), 0D)

        ' A property's descriptions, in sets; Description holds the HTML.
        T = Define("Descriptions")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "DescriptionSetID", GetType(Integer), 0)
        Column(T, "Title", GetType(String), "")
        Column(T, "Description", GetType(String), "")
        Column(T, "SortOrder", GetType(Integer), 0)
    End Sub

    ''' <summary>
    ''' The management company's name for a property, else the owner's.
    ''' </summary>
    Public Function NameOfProperty(ByVal P As DataRow) As String
        Return If(CStr(P("MCPropertyName")) <> "", CStr(P("MCPropertyName")), CStr(P("PropertyName")))
    End Function

    Public Function OwnerNameOf(ByVal P As DataRow) As String
        Dim Owner As DataRow = UserByID(CInt(P("UserID")))
        Return If(Owner Is Nothing, "", (CStr(Owner("FirstName")) & " " & CStr(Owner("LastName"))).Trim)
    End Function

    ''' <summary>
    ''' The bookings of the properties an account sees, each with its property.
    ''' </summary>
    Public Function BookingsOf(ByVal UserID As Integer) As List(Of KeyValuePair(Of DataRow, DataRow))
        Dim Properties As Dictionary(Of Integer, DataRow) = PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
        Dim Result As New List(Of KeyValuePair(Of DataRow, DataRow))
        For Each B As DataRow In Table("Bookings").Rows
            Dim P As DataRow = Nothing
            If Properties.TryGetValue(CInt(B("PropertyID")), P) Then Result.Add(New KeyValuePair(Of DataRow, DataRow)(B, P))
        Next
        Return Result
    End Function

    ''' <summary>
    ''' What the guest has paid towards a booking's charge (its guest payments of type Payment;
    ''' security deposits don't count).
    ''' </summary>
    Public Function AmountPaid(ByVal BookingID As Integer) As Decimal
        Return Table("GuestPayments").Rows.Cast(Of DataRow).Where(Function(G) CInt(G("BookingID")) = BookingID AndAlso CInt(G("PaymentType")) = 0).Sum(Function(G) CDec(G("C1Amount")))
    End Function

    Public Function EscrowCategoryName(ByVal CategoryID As Integer) As String
        Dim C As DataRow = Table("EscrowCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CategoryID)
        Return If(C Is Nothing, "", CStr(C("Category")))
    End Function

    ''' <summary>
    ''' The name in a lookup table (PropertyTypes, PropertyClasses, Communities) of an ID; "" for none.
    ''' </summary>
    Public Function LookupName(ByVal TableName As String, ByVal NameColumn As String, ByVal ID As Integer) As String
        Dim R As DataRow = Table(TableName).Rows.Cast(Of DataRow).FirstOrDefault(Function(L) CInt(L("ID")) = ID)
        Return If(R Is Nothing, "", CStr(R(NameColumn)))
    End Function

#End Region

#Region "Report sources: tax, 1099, owner checks, works orders, images and secure details"

    ''' <summary>
    ''' What the report source operations read beyond the columns above: each company's tax regions
    ''' (properties belong to the region of their Location) with their tax rates and collection
    ''' allowance, which bookings the owner made himself, the owners' tax identification, the 1099
    ''' amounts a company overrides, the last month a property's owner account is finalized to, the
    ''' works orders' details, the uploaded photos and the secure property details.
    ''' </summary>
    Private Sub CreateReportSourceTables()
        Dim T As DataTable

        T = Define("Properties")
        Column(T, "TouristTaxAccount", GetType(String), "")
        Column(T, "LastMonthEnd", GetType(Date))
        Column(T, "ShowAmountToOwnerOnStatement", GetType(Boolean), True)

        T = Define("Bookings")
        Column(T, "OwnerBooking", GetType(Boolean), False)
        Column(T, "BookingCategory", GetType(Integer), 0)

        T = Define("Users")
        Column(T, "TINType", GetType(Integer), 0)
        Column(T, "TINType1042", GetType(Integer), 0)
        Column(T, "CountryCode1042", GetType(String), "US")

        ' Rates and CollectionAllowance are percentages.
        T = Define("TaxRegions")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "Location", GetType(String), "")
        For Each Name As String In {"SalesTaxRate", "TouristTaxRate", "OtherTaxRate", "CollectionAllowance"}
            Column(T, Name, GetType(Decimal), 0D)
        Next

        T = Define("Overrides1099")
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "ReportYear", GetType(Integer))
        Column(T, "OverrideAmount", GetType(Decimal))

        T = Define("WorksOrders")
        Column(T, "DateTo", GetType(Date))
        Column(T, "DateAdded", GetType(Date))
        Column(T, "MCComments", GetType(String), "")
        For Each Name As String In {"WOEscrowCategory", "AssignedTo", "CleanerContactID"}
            Column(T, Name, GetType(Integer), 0)
        Next
        For Each Name As String In {"WOCostPrice", "WOEscrowCharge", "WOSalesTaxAmount", "WOMileage", "WOTimeTaken"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        Column(T, "WOSalesTaxDate", GetType(Date))
        For Each Name As String In {"WOVisibleToOwner", "InEscrow", "WONoCharge"}
            Column(T, Name, GetType(Boolean), False)
        Next

        ' FileName is the photo's URL; BookingID 0 for a photo of the property itself.
        T = Define("UploadedImages")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "BookingID", GetType(Integer), 0)
        Column(T, "FileName", GetType(String), "")
        Column(T, "DateUploaded", GetType(Date))
        Column(T, "Comments", GetType(String), "")
        Column(T, "VisibleToOwner", GetType(Boolean), False)

        ' A property's accounts with its suppliers: the item, its owner-account category, the
        ' supplier (a contact) and the reference the supplier knows it by.
        T = Define("SecurePropertyDetails")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "CategoryID", GetType(Integer), 0)
        Column(T, "Item", GetType(String), "")
        Column(T, "AccountReference", GetType(String), "")
        Column(T, "ContactID", GetType(Integer), 0)
    End Sub

    ''' <summary>
    ''' The owner-account balance of a property at the end of a day: all its credits less debits
    ''' dated up to then.
    ''' </summary>
    Public Function EscrowBalance(ByVal PropertyID As Integer, ByVal AtDate As Date) As Decimal
        Return Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(E) CInt(E("PropertyID")) = PropertyID AndAlso Not IsDBNull(E("StatementDate")) AndAlso CDate(E("StatementDate")).Date <= AtDate.Date).
                   Sum(Function(E) CDec(E("Credit")) - CDec(E("Debit")))
    End Function

#End Region

End Class
