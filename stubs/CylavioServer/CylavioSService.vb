' Stands in for the Cylavio web service: the operations of its secure endpoint /CylavioS.asmx
' (001_PelveNex's CylavioS.CylavioS proxy: sign-up, logon, data backup). The licence it reports
' grants nothing: no account has a current management-company licence or any licensed property.

Partial Public Class CylavioSService

    Private ReadOnly Store As DataStore

    Public Sub New(ByVal Store As DataStore)
        Me.Store = Store
    End Sub

    ''' <summary>
    ''' Creates an account: "1" when the user name is taken, "2" when details are missing or the email
    ''' address is in use, the new account's ID (never 1 or 2) when created. MCUserID > 0 makes it an
    ''' owner managed by that company; a sign-up of one's own (MCUserID 0) must give a telephone number.
    ''' </summary>
    Public Function SignupNewUser(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal UserType As String, ByVal WebSignUp As Boolean, ByVal SendWelcomeEmail As Boolean) As String
        UserName = Trim(UserName)
        Email = Trim(Email)
        SyncLock Store.Lock
            Dim Users As DataTable = Store.Table("Users")
            If Users.Rows.Cast(Of DataRow).Any(Function(R) String.Equals(CStr(R("UserName")), UserName, StringComparison.OrdinalIgnoreCase)) Then
                Return "1"
            End If
            If UserName = "" OrElse Trim(Password) = "" OrElse Trim(FirstName) = "" OrElse Trim(LastName) = "" OrElse
               Not Email.Contains("@") OrElse (MCUserID = 0 AndAlso Trim(Telephone) = "") OrElse
               Not UserName.All(Function(C) Char.IsLetterOrDigit(C)) Then
                Return "2"
            End If
            If Users.Rows.Cast(Of DataRow).Any(Function(R) String.Equals(CStr(R("Email")), Email, StringComparison.OrdinalIgnoreCase)) Then
                Return "2"
            End If
            If MCUserID > 0 AndAlso Store.UserByID(MCUserID) Is Nothing Then
                Throw New Exception("There is no management company with ID " & MCUserID)
            End If

            Dim User As DataRow = Users.NewRow
            User("ID") = Math.Max(Store.NewID(Users), 3)
            User("UserName") = UserName
            User("Password") = Password
            User("Email") = Email
            User("Telephone") = If(Telephone, "")
            User("Title") = If(Title, "")
            User("FirstName") = Trim(FirstName)
            User("LastName") = Trim(LastName)
            User("MCUserID") = MCUserID
            User("UserType") = If(UserType, "")
            User("WebSignUp") = WebSignUp
            User("DateAdded") = Date.Now
            Users.Rows.Add(User)
            Store.Save()
            Return CStr(User("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The account of this user name (UserID) and password. With SecureTrack on, UserPassword must be
    ''' one of its staff users' passwords, whose permissions come back in AccessControl. A wrong user
    ''' name or password comes back as an account with ID 0.
    ''' </summary>
    Public Function Logon(ByVal UserID As String, ByVal Password As String, ByVal WebApp As Boolean, ByVal WebIPAddress As String, ByVal PhoneApp As Boolean, ByVal Version As String, ByVal UserPassword As String, ByVal ForceRentalExchange As Boolean) As SecureUsers
        SyncLock Store.Lock
            Dim R As DataRow = Store.FindUser(Trim(UserID), Password)
            If R Is Nothing OrElse CBool(R("Locked")) Then Return New SecureUsers
            ' With RestrictIP on, only the addresses of the account's IP list may sign on.
            If CInt(R("RestrictIP")) <> 0 AndAlso Not Store.Table("IPRestrictions").Rows.Cast(Of DataRow).Any(
                Function(S) CInt(S("UserID")) = CInt(R("ID")) AndAlso CStr(S("IPAddress")) = SoapHost.Request.RemoteEndPoint.Address.ToString) Then Return New SecureUsers

            Dim ID As Integer = CInt(R("ID"))
            Dim Access As New sAccessControl With {.UserID = ID, .EnableAccessControl = CBool(R("EnableAccessControl"))}
            If Access.EnableAccessControl Then
                Dim Staff As DataRow = Store.Table("AccessControl").Rows.Cast(Of DataRow).FirstOrDefault(
                    Function(S) CInt(S("UserID")) = ID AndAlso CStr(S("UserPassword")) = If(UserPassword, "") AndAlso Not CBool(S("Locked")))
                If Staff Is Nothing OrElse If(UserPassword, "") = "" Then Return New SecureUsers
                Access.UserID = CInt(Staff("AccessControlID"))
                Access.Description = CStr(Staff("Description"))
                Access.Administrator = CBool(Staff("Administrator"))
                For Each Flag As String In DataStore.AccessFlags()
                    GetType(sAccessControl).GetField(Flag).SetValue(Access, CBool(Staff(Flag)))
                Next
            Else
                ' Without SecureTrack the account holder may do everything.
                Access.Administrator = True
                For Each Flag As String In DataStore.AccessFlags()
                    GetType(sAccessControl).GetField(Flag).SetValue(Access, True)
                Next
                Access.GoToDashboardOnLogon = CBool(R("GoToDashboardOnLogon"))
            End If

            Dim MC As DataRow = Store.ManagingAccount(R)
            Dim Managed As Boolean = MC IsNot R
            Dim PropertyCount As Integer = Store.PropertiesOf(ID).Count

            Dim U As New SecureUsers
            U.ID = ID
            U.UserName = CStr(R("UserName"))
            U.Title = CStr(R("Title"))
            U.FirstName = CStr(R("FirstName"))
            U.LastName = CStr(R("LastName"))
            U.Address1 = CStr(R("Address1"))
            U.Address2 = CStr(R("Address2"))
            U.City = CStr(R("City"))
            U.State = CStr(R("State"))
            U.County = CStr(R("County"))
            U.Country = CStr(R("Country"))
            U.ZipCode = CStr(R("ZipCode"))
            U.Email = CStr(R("Email"))
            U.Telephone = CStr(R("Telephone"))
            U.Website = CStr(R("Website"))
            Dim Site As String = Store.SiteOf(R)
            U.MapURL = If(Site = "", "", Site & "/map.aspx")
            ' A SuperSite agent works as a company of its own, licensed as an agent only.
            U.SupersiteAgentOnly = CStr(R("UserType")) = "SuperSiteAgent"
            U.MC = CBool(R("MC")) OrElse U.SupersiteAgentOnly
            U.HasSupersiteAgents = Store.Table("SuperSiteAgents").Rows.Cast(Of DataRow).Any(Function(A) CInt(A("MCUserID")) = ID)
            U.DemoMode = CBool(R("DemoMode"))
            U.IsUserManaged = Managed
            U.MCUserID = CInt(MC("ID"))
            U.MCCompanyName = CStr(MC("mcname"))
            U.DateAdded = CDate(R("DateAdded"))
            U.LastLogonDate = If(IsDBNull(R("LastLogonDate")), Date.MinValue, CDate(R("LastLogonDate")))
            U.NumProps = PropertyCount
            U.TwilioSettings = New sTwilioSettings
            U.AccessControl = Access
            U.AllowCylavioBookings = CBool(R("CylavioBookingsAllowed"))
            Store.SetAccountSettings(U, R)
            U.OwnerAccessLevel = New sOwnerAccessLevel With {
                .AllowWebControl = CBool(R("AllowWebControl")),
                .AllowPropertyDetails = CBool(R("AllowPropertyDetails")),
                .AllowBookingsManager = CBool(R("AllowBookingsManager")),
                .AllowQuotesManager = CBool(R("AllowQuotesManager"))}

            ' No licence was ever bought: the management-company licence expired before the account
            ' was added, and no property is licensed.
            U.VersionDetails = New SecureVersionDetails With {
                .CylavioVersion = If(U.MC, enumCylavioVersion.FullMC, If(Managed, enumCylavioVersion.Managed, enumCylavioVersion.SelfManaged)),
                .MCVersionExpiryDate = U.DateAdded.Date.AddDays(-1),
                .CurrentPropertyCount = PropertyCount,
                .MaxProperties = 0,
                .Version = enumVersion.Standard}

            Dim UserTable As DataTable = Store.Table("Users").Clone
            UserTable.TableName = "users"
            UserTable.Rows.Add(R.ItemArray)
            UserTable.Columns.Remove("Password")
            U.UserTable = New DataSet
            U.UserTable.Tables.Add(UserTable)

            If Managed Then
                Dim Company As New DataTable("mc")
                Dim Fields(,) As String = {{"address1", "mcaddress1"}, {"address2", "mcaddress2"}, {"city", "MCCity"}, {"state", "MCState"},
                                           {"zipcode", "MCZip"}, {"mcname", "mcname"}, {"name", "mccontactname"}, {"telephone", "MCTelephone"},
                                           {"email", "MCEmail"}, {"website", "MCWebsite"}}
                Dim Row As DataRow = Company.NewRow
                For i As Integer = 0 To Fields.GetLength(0) - 1
                    Company.Columns.Add(Fields(i, 0), GetType(String))
                    Row(Fields(i, 0)) = MC(Fields(i, 1))
                Next
                Company.Rows.Add(Row)
                U.MCAddress = New DataSet
                U.MCAddress.Tables.Add(Company)
            End If

            U.MCCreditCards = Store.CreditCardTypesOf(ID)

            R("LastLogonDate") = Date.Now
            Store.AuditLogon(R, UserPassword, WebApp, PhoneApp, Version, WebIPAddress)
            Store.Save()
            Return U
        End SyncLock
    End Function

    ''' <summary>
    ''' One table of the management company's data for the offline backup (the tables 002's viewer
    ''' shows): Users, Properties, Bookings, Cleans, WorksOrders, Contacts or Schedule.
    ''' </summary>
    Public Function DataBackup(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As BackupProcess) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(MCUserID)
            Dim Result As DataTable

            Select Case BUProcess
                Case BackupProcess.Users
                    Result = New DataTable
                    For Each Name As String In {"FullName", "Address1", "Address2", "City", "State", "Country", "ZipCode", "Email", "ITIN", "Telephone"}
                        Result.Columns.Add(Name, GetType(String))
                    Next
                    Result.Columns.Add("ID", GetType(Integer))
                    For Each R As DataRow In Store.Table("Users").Rows
                        If CInt(R("ID")) = MCUserID OrElse CInt(R("MCUserID")) = MCUserID Then
                            Result.Rows.Add((CStr(R("FirstName")) & " " & CStr(R("LastName"))).Trim, R("Address1"), R("Address2"), R("City"),
                                            R("State"), R("Country"), R("ZipCode"), R("Email"), R("ITIN"), R("Telephone"), R("ID"))
                        End If
                    Next
                Case BackupProcess.Properties
                    ' The viewer's schedule finds each property by PropertyID.
                    Result = Store.Table("Properties").Clone
                    Result.Columns.Add("PropertyID", GetType(Integer))
                    For Each R As DataRow In Properties
                        Result.Rows.Add(R.ItemArray)("PropertyID") = R("ID")
                    Next
                Case BackupProcess.Bookings, BackupProcess.WorksOrders
                    Result = OfProperties(Properties, If(BUProcess = BackupProcess.Bookings, "Bookings", "WorksOrders"), "MCPropertyName")
                Case BackupProcess.Cleans
                    Result = OfProperties(Properties, "Cleans", "Property")
                Case BackupProcess.Contacts, BackupProcess.Schedule
                    Result = Store.Table(BUProcess.ToString).Clone
                    For Each R As DataRow In Store.Table(BUProcess.ToString).Rows
                        If CInt(R("MCUserID")) = MCUserID Then Result.Rows.Add(R.ItemArray)
                    Next
                Case Else
                    Throw New Exception("Backup of " & BUProcess.ToString & " is not provided.")
            End Select

            Result.TableName = BUProcess.ToString
            Dim Ds As New DataSet
            Ds.Tables.Add(Result)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The rows of a table that belong to the given properties, each with its property's name in
    ''' NameColumn (the management company's name for it, else the owner's).
    ''' </summary>
    Private Function OfProperties(ByVal Properties As List(Of DataRow), ByVal TableName As String, ByVal NameColumn As String) As DataTable
        Dim Result As DataTable = Store.Table(TableName).Clone
        Result.Columns.Add(NameColumn, GetType(String))
        For Each R As DataRow In Store.Table(TableName).Rows
            Dim P As DataRow = Properties.FirstOrDefault(Function(Prop) CInt(Prop("ID")) = CInt(R("PropertyID")))
            If P Is Nothing Then Continue For
            Dim Row As DataRow = Result.Rows.Add(R.ItemArray)
            Row(NameColumn) = If(CStr(P("MCPropertyName")) <> "", P("MCPropertyName"), P("PropertyName"))
        Next
        Return Result
    End Function

#Region "Credit card payments"

    ''' <summary>
    ''' The card details of one payment (CreditCardPayments) when it is on this property of the
    ''' company's.
    ''' </summary>
    Public Function GetCD(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal CCPID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Payments As DataTable = Store.Table("CCPayments").Clone
            Payments.TableName = "CreditCardPayments"
            Dim Payment As DataRow = Store.CCPaymentOf(MCUserID, CCPID)
            If Payment IsNot Nothing AndAlso CInt(Payment("PropertyID")) = PropertyID Then Payments.Rows.Add(Payment.ItemArray)
            Dim Ds As New DataSet
            Ds.Tables.Add(Payments)
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' Whether the company has a merchant account (its certificate file) to charge cards through.
    ''' </summary>
    Public Function HasPEMFile(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Return Store.MerchantAccountOf(UserID) IsNot Nothing
        End SyncLock
    End Function

    Public Function LiveMCTakeCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SecurityDeposit As Boolean, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal InvoiceNumber As String) As String
        Return ChargeCard(UserName, Password, MCUserID, CCPaymentID, 1, Amount, NotifyOwner, NotifyGuest)
    End Function

    Public Function LiveMCAuthCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
        Return ChargeCard(UserName, Password, MCUserID, CCPaymentID, 2, Amount, NotifyOwner, NotifyGuest)
    End Function

    ''' <summary>
    ''' Charges (NewStatus 1) or authorises (2) a pending or declined payment's card through the
    ''' company's merchant account. The card processor stand-in declines unless the merchant account's
    ''' GatewayApproves is set; a declined payment is marked declined and the reason comes back. ""
    ''' when approved, with the approval code stored in AuthCode.
    ''' </summary>
    Private Function ChargeCard(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal NewStatus As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Payment As DataRow = Store.CCPaymentOf(MCUserID, CCPaymentID)
            If Payment Is Nothing Then Return "There is no card payment with ID " & CCPaymentID
            If CInt(Payment("Status")) <> 0 AndAlso CInt(Payment("Status")) <> 3 Then Return "Only pending or declined payments can be charged."
            Dim Merchant As DataRow = Store.MerchantAccountOf(MCUserID)
            If Merchant Is Nothing Then Return "There is no merchant account set up."

            Dim Result As String = ""
            If CBool(Merchant("GatewayApproves")) Then
                Dim Code As String = New Random().Next(100000, 1000000).ToString
                Payment("AuthCode") = Code
                Store.SetCCStatus(Payment, NewStatus, If(NewStatus = 1, "Approved ", "Authorized ") & Format(Amount, "0.00") & ", approval code " & Code)
            Else
                Result = "Declined by the card processor."
                Store.SetCCStatus(Payment, 3, Result)
            End If
            Store.NotifyCCStatus(MCUserID, Payment, Amount, NotifyOwner, NotifyGuest)
            Store.Save()
            Return Result
        End SyncLock
    End Function

#End Region

#Region "Secure property details"

    ''' <summary>
    ''' The secure details of a property the company sees (table PropertyDetails: ID, PropertyID,
    ''' CategoryID, Item, AccountReference, ContactID); FullReport gives the detail sheet instead:
    ''' the property's one row in PropertyDetails (PropertyID, PropertyName) with its items, which
    ''' add the category's name (Category) and the supplier's (FileAs), under it in Items (relation
    ''' Items), by category and item.
    ''' </summary>
    Public Function GetPropertyDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FullReport As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Details As DataTable = Store.Table("SecurePropertyDetails").Clone
            Details.TableName = "PropertyDetails"
            If FullReport Then
                Details.Columns.Add("Category", GetType(String))
                Details.Columns.Add("FileAs", GetType(String))
            End If
            If Store.PropertiesOf(MCUserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then
                Dim Rows = Store.Table("SecurePropertyDetails").Rows.Cast(Of DataRow).Where(Function(D) CInt(D("PropertyID")) = PropertyID).
                               Select(Function(D) New With {.Detail = D, .Category = Store.EscrowCategoryName(CInt(D("CategoryID")))})
                For Each X In Rows.OrderBy(Function(D) D.Category).ThenBy(Function(D) CStr(D.Detail("Item")))
                    Dim Row As DataRow = Details.Rows.Add(X.Detail.ItemArray)
                    If FullReport Then
                        Dim Contact As DataRow = Store.Table("Contacts").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(X.Detail("ContactID")) AndAlso CInt(C("MCUserID")) = MCUserID)
                        Row("Category") = X.Category
                        Row("FileAs") = If(Contact Is Nothing, "", Contact("FileAs"))
                    End If
                Next
            End If
            Dim Ds As New DataSet
            Ds.Tables.Add(Details)
            If FullReport Then
                Details.TableName = "Items"
                Dim Sheet As DataTable = Ds.Tables.Add("PropertyDetails")
                Sheet.Columns.Add("PropertyID", GetType(Integer))
                Sheet.Columns.Add("PropertyName", GetType(String))
                For Each P As DataRow In Store.PropertiesOf(MCUserID).Where(Function(R) CInt(R("ID")) = PropertyID)
                    Sheet.Rows.Add(PropertyID, Store.NameOfProperty(P))
                Next
                Ds.Relations.Add("Items", Sheet.Columns("PropertyID"), Details.Columns("PropertyID"))
            End If
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

#End Region

End Class
