' Stands in for the Cylavio web service: the operations of the Settings job area on its main
' endpoint /Cylavio.asmx (own password, the management company's general settings with its
' booking categories, quick property setup and pool categories, its SuperSite agents, the IP
' address a call comes from, the CRS access checks).
Imports System.Globalization

Partial Public Class CylavioService

#Region "Password"

    ''' <summary>
    ''' Changes the signed-in account's password (OldPassword is its current one). "" when changed.
    ''' </summary>
    Public Function OwnerResetPassword(ByVal Username As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal OwnerUserID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, OldPassword, OwnerUserID)
            If If(NewPassword, "") = "" Then Return "The new password cannot be blank"
            User("Password") = NewPassword
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "General settings"

    ''' <summary>
    ''' The company's settings: table MCSettings with its one row (the defaults until it saves).
    ''' </summary>
    Public Function GetMCSettings(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As String) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, CInt(MCUserID))
            Dim Settings As DataTable = Store.Table("MCSettings").Clone
            Settings.Rows.Add(Store.SettingsRowOf("MCSettings", CInt(MCUserID)).ItemArray)
            Return Pack(Settings)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed settings row. "" when saved.
    ''' </summary>
    Public Function SaveMCSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsMCSettings As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsMCSettings Is Nothing OrElse dsMCSettings.Tables.Count = 0 Then Return ""
            SaveCompanyRow("MCSettings", MCUserID, dsMCSettings.Tables(0))
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The names of the company's three taxes (SalesTaxName, TouristTaxName, OtherTaxName; ID the
    ''' company's).
    ''' </summary>
    Public Function GetTaxLabels(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Settings As DataRow = Store.SettingsRowOf("MCSettings", MCUserID)
            Dim Labels As New DataTable("TaxLabels")
            For Each Name As String In {"SalesTaxName", "TouristTaxName", "OtherTaxName"}
                Labels.Columns.Add(Name, GetType(String))
            Next
            Labels.Columns.Add("ID", GetType(Integer))
            Labels.Rows.Add(Settings("SalesTaxName"), Settings("TouristTaxName"), Settings("OtherTaxName"), MCUserID)
            Return Pack(Labels)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the added, changed and deleted owner-account categories. "" when saved.
    ''' </summary>
    Public Function SaveEscrowCategories(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As DataSet) As String
        Return SaveCompanyList(Username, Password, MCUserID, dst, "EscrowCategories")
    End Function

    ''' <summary>
    ''' The company's cleaning fee per number of bedrooms (CleaningCosts: ID, MCUserID, Bedrooms,
    ''' CleaningFee).
    ''' </summary>
    Public Function MCGetCleaningCosts(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        Return CompanyList(Username, Password, MCUserID, "CleaningCosts")
    End Function

    Public Function MCSaveCleaningCosts(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As DataSet) As String
        Return SaveCompanyList(Username, Password, MCUserID, dst, "CleaningCosts")
    End Function

    ''' <summary>
    ''' The booking checklist items of the account's company, its own for a company
    ''' (BookingRequirements: ID, MCUserID, Code, Item).
    ''' </summary>
    Public Function GetBookingRequirements(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(UserName, Password, UserID)
            Return Store.RowsOfCompany("BookingRequirements", CInt(Store.ManagingAccount(User)("ID")))
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the company's changed booking checklist items. "" when saved.
    ''' </summary>
    Public Function SaveBookingRequirements(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As DataSet) As String
        Return SaveCompanyList(Username, Password, MCUserID, dst, "BookingRequirements")
    End Function

    ''' <summary>
    ''' The booking categories of an account: those every account has (MCUserID 0) and its own,
    ''' with all their columns (BookingCategories).
    ''' </summary>
    Public Function GetBookingCategories(ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim Categories As DataTable = Store.Table("BookingCategories").Clone
            For Each R As DataRow In Store.Table("BookingCategories").Rows.Cast(Of DataRow).OrderBy(Function(C) CInt(C("ID")))
                If CInt(R("MCUserID")) = 0 OrElse CInt(R("MCUserID")) = UserID Then Categories.Rows.Add(R.ItemArray)
            Next
            Return Pack(Categories)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a booking category; its ID.
    ''' </summary>
    Public Function AddBookingCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Categories As DataTable = Store.Table("BookingCategories")
            Dim R As DataRow = Categories.NewRow
            R("ID") = Store.NewID(Categories)
            R("MCUserID") = UserID
            R("Code") = "NEW"
            R("Description") = "New category"
            Categories.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes one of the company's booking categories that no booking of its properties has. "" when
    ''' deleted.
    ''' </summary>
    Public Function DeleteBookingCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Category As DataRow = Store.Table("BookingCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = RowID AndAlso CInt(C("MCUserID")) = UserID)
            If Category Is Nothing Then Return "There is no category of yours with ID " & RowID
            If Store.BookingsOf(UserID).Any(Function(B) CInt(B.Key("BookingCategory")) = RowID) Then
                Return "You can not delete a category that has past or future bookings assigned to it."
            End If
            Category.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the added, changed and deleted categories. "" when saved.
    ''' </summary>
    Public Function SaveBookingCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingCategories As DataSet) As String
        Return SaveCompanyList(Username, Password, UserID, dsBookingCategories, "BookingCategories")
    End Function

    ''' <summary>
    ''' The categories new owner, company, online and tour-operator bookings get (one row).
    ''' </summary>
    Public Function GetDefaultBookingCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        Return CompanyRow(Username, Password, UserID, "DefaultBookingCategories")
    End Function

    Public Function SaveDefaultBookingCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        Return SaveCompanyRow(Username, Password, UserID, ds, "DefaultBookingCategories")
    End Function

    ''' <summary>
    ''' Whether cleaners and works-order staff must call in from the villa's telephone (one row).
    ''' </summary>
    Public Function GetTwilioSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        Return CompanyRow(Username, Password, MCUserID, "TwilioSettings")
    End Function

    Public Function SaveTwilioSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As DataSet) As String
        Return SaveCompanyRow(Username, Password, MCUserID, ds, "TwilioSettings")
    End Function

    ''' <summary>
    ''' The currencies a property may take (Code, Name, Symbol), by code.
    ''' </summary>
    Public Function GetAllCurrencies(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
        End SyncLock
        Dim Currencies As New DataTable("Currencies")
        Currencies.Columns.Add("Code", GetType(String))
        Currencies.Columns.Add("Name", GetType(String))
        Currencies.Columns.Add("Symbol", GetType(String))
        Dim Seen As New Dictionary(Of String, RegionInfo)
        For Each Culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
            Try
                Dim Region As New RegionInfo(Culture.Name)
                If Not Seen.ContainsKey(Region.ISOCurrencySymbol) Then Seen(Region.ISOCurrencySymbol) = Region
            Catch ex As ArgumentException
            End Try
        Next
        For Each Code As String In Seen.Keys.OrderBy(Function(C) C)
            Currencies.Rows.Add(Code, Seen(Code).CurrencyEnglishName, Seen(Code).CurrencySymbol)
        Next
        Return Pack(Currencies)
    End Function

    ''' <summary>
    ''' The tax locations of the company (TaxRates: ID, Location, SalesTax, TouristTax, OtherTax and
    ''' their sum TotalTaxPercent, all percentages). OwnerUserID is not used.
    ''' </summary>
    Public Function GetTaxRates(ByVal MCUserID As Integer, ByVal OwnerUserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim Rates As New DataTable("TaxRates")
            Rates.Columns.Add("ID", GetType(Integer))
            Rates.Columns.Add("Location", GetType(String))
            For Each Name As String In {"SalesTax", "TouristTax", "OtherTax", "TotalTaxPercent"}
                Rates.Columns.Add(Name, GetType(Decimal))
            Next
            For Each R As DataRow In Store.Table("TaxRegions").Rows.Cast(Of DataRow).Where(Function(T) CInt(T("MCUserID")) = MCUserID).OrderBy(Function(T) CStr(T("Location")))
                Rates.Rows.Add(R("ID"), R("Location"), R("SalesTaxRate"), R("TouristTaxRate"), R("OtherTaxRate"),
                               CDec(R("SalesTaxRate")) + CDec(R("TouristTaxRate")) + CDec(R("OtherTaxRate")))
            Next
            Return Pack(Rates)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's properties with the settings the quick setup grid edits (Properties).
    ''' </summary>
    Public Function GetQuickPropertySetup(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Properties As New DataTable("Properties")
            For Each Name As String In QuickSetupColumns
                Properties.Columns.Add(Name, Store.Table("Properties").Columns(Name).DataType)
            Next
            For Each P As DataRow In Store.PropertiesOf(UserID)
                Properties.Rows.Add(QuickSetupColumns.Select(Function(Name) P(Name)).ToArray)
            Next
            Return Pack(Properties)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed rows of the quick setup grid into the company's properties. "" when saved.
    ''' </summary>
    Public Function SaveQuickPropertySetup(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsProperties As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If dsProperties Is Nothing OrElse dsProperties.Tables.Count = 0 Then Return ""
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(UserID)
            For Each R As DataRow In dsProperties.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim P As DataRow = Properties.FirstOrDefault(Function(X) CInt(X("ID")) = CInt(R("ID")))
                If P Is Nothing Then Return "There is no property with ID " & CInt(R("ID"))
                For Each Name As String In QuickSetupColumns
                    If Name <> "ID" AndAlso R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then P(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Shared ReadOnly QuickSetupColumns() As String = {"ID", "MCPropertyName", "Bedrooms", "BedroomConfiguration", "Bathrooms", "Sleeps",
        "Pool", "Spa", "GamesRoom", "GasFree", "AOACategory", "PropertyClass", "ArrivalDepartureDetails", "CommunityID", "PropertyTaxRateLocation",
        "ShowOnMCWebsite", "HP_ShowQuoter", "HP_ShowRates", "HP_ShowAvailability", "HP_CalendarRows", "HP_CalendarColumns",
        "MCAllowOwnerToEditDetails", "ExternalLink", "ExternalContactLink", "ExternalBookNowLink", "ForceClean", "MC_CleaningFee",
        "DefaultCleaner", "Currency", "MC_DoesTaxes", "MCOverrideEscrow", "MCOverrideEscrowAmount", "AcceptCylavioBookings",
        "AcceptCRSDirectAgentBookings", "RentalCompliant", "MasterShowOnAgentWebsite"}

    ''' <summary>
    ''' Adds a pool (AOA) category of the company; its ID.
    ''' </summary>
    Public Function AddAOACategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal Rank As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Categories As DataTable = Store.Table("AOACategories")
            Dim R As DataRow = Categories.NewRow
            R("ID") = Store.NewID(Categories)
            R("MCUserID") = UserID
            R("Description") = If(Description, "")
            R("Rank") = Rank
            Categories.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a pool category no property of the company is in. "" when deleted.
    ''' </summary>
    Public Function DeleteAOACategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AOAID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Category As DataRow = Store.Table("AOACategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = AOAID AndAlso CInt(C("MCUserID")) = UserID)
            If Category Is Nothing Then Return "There is no category with ID " & AOAID
            If Store.PropertiesOf(UserID).Any(Function(P) CInt(P("AOACategory")) = AOAID) Then Return "Properties are still in this category."
            Category.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function SaveAOACategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsAOACategories As DataSet) As String
        Return SaveCompanyList(Username, Password, UserID, dsAOACategories, "AOACategories")
    End Function

    ''' <summary>
    ''' The company's rows of a list table.
    ''' </summary>
    Private Function CompanyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TableName As String) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return Store.RowsOfCompany(TableName, MCUserID)
        End SyncLock
    End Function

    Private Function SaveCompanyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Changes As DataSet, ByVal TableName As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If Changes Is Nothing OrElse Changes.Tables.Count = 0 Then Return ""
            Store.SaveRowsOfCompany(TableName, MCUserID, Changes.Tables(0))
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's one row of a settings table (the defaults until it saves).
    ''' </summary>
    Private Function CompanyRow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TableName As String) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = Store.Table(TableName).Clone
            Result.Rows.Add(Store.SettingsRowOf(TableName, MCUserID).ItemArray)
            Return Pack(Result)
        End SyncLock
    End Function

    Private Function SaveCompanyRow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Changes As DataSet, ByVal TableName As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If Changes Is Nothing OrElse Changes.Tables.Count = 0 Then Return ""
            SaveCompanyRow(TableName, MCUserID, Changes.Tables(0))
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Copies the first row sent into the company's row of a settings table, adding that row the
    ''' first time.
    ''' </summary>
    Private Sub SaveCompanyRow(ByVal TableName As String, ByVal MCUserID As Integer, ByVal Changes As DataTable)
        If Changes.Rows.Count = 0 Then Exit Sub
        Dim Row As DataRow = Store.SettingsRowOf(TableName, MCUserID)
        DataStore.CopyValues(Changes.Rows(0), Row)
        Row("MCUserID") = MCUserID
        If Row.RowState = DataRowState.Detached Then Store.Table(TableName).Rows.Add(Row)
    End Sub

#End Region

#Region "SuperSite agents"

    ''' <summary>
    ''' The company's SuperSite agents with their account details and the company's terms for each
    ''' (SuperSiteAgents); with GetBookingCategoriesDS also the company's booking categories.
    ''' </summary>
    Public Function GetSuperSiteAgents(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal GetBookingCategoriesDS As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Agents As DataTable = Store.Table("SuperSiteAgents").Clone
            For Each Name As String In {"FirstName", "LastName", "CompanyName", "UserName", "Email"}
                Agents.Columns.Add(Name, GetType(String))
            Next
            For Each R As DataRow In Store.Table("SuperSiteAgents").Rows.Cast(Of DataRow).Where(Function(A) CInt(A("MCUserID")) = MCUserID).OrderBy(Function(A) CInt(A("AgentUserID")))
                Dim Row As DataRow = Agents.Rows.Add(R.ItemArray)
                Dim Agent As DataRow = Store.UserByID(CInt(R("AgentUserID")))
                If Agent Is Nothing Then Continue For
                Row("FirstName") = Agent("FirstName")
                Row("LastName") = Agent("LastName")
                Row("CompanyName") = Agent("mcname")
                Row("UserName") = Agent("UserName")
                Row("Email") = Agent("Email")
            Next
            Dim Ds As DataSet = Pack(Agents)
            If GetBookingCategoriesDS Then Ds.Tables.Add(GetBookingCategories(MCUserID).Tables(0).Copy)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the company's changed terms for its agents. "" when saved.
    ''' </summary>
    Public Function SaveSupersiteAgentSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim Agent As DataRow = Store.Table("SuperSiteAgents").Rows.Cast(Of DataRow).FirstOrDefault(Function(A) CInt(A("MCUserID")) = UserID AndAlso CInt(A("AgentUserID")) = CInt(R("AgentUserID")))
                If Agent Is Nothing Then Return "There is no agent with ID " & CInt(R("AgentUserID"))
                For Each Name As String In {"SendPropertyDetailsEmailToAgents", "AgentViewOverride", "MCCommissionPercent", "BookingCategory"}
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then Agent(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The companies that let this agent book their properties (MCUserID, Company).
    ''' </summary>
    Public Function GetSupplierList(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, AgentUserID)
            Dim Suppliers As New DataTable("Suppliers")
            Suppliers.Columns.Add("MCUserID", GetType(Integer))
            Suppliers.Columns.Add("Company", GetType(String))
            For Each R As DataRow In Store.Table("SuperSiteAgents").Rows.Cast(Of DataRow).Where(Function(A) CInt(A("AgentUserID")) = AgentUserID)
                Dim MC As DataRow = Store.UserByID(CInt(R("MCUserID")))
                If MC IsNot Nothing Then Suppliers.Rows.Add(MC("ID"), MC("mcname"))
            Next
            Return Pack(Suppliers)
        End SyncLock
    End Function

#End Region

#Region "IP address, CRS access"

    ''' <summary>
    ''' The address the caller reaches the service from.
    ''' </summary>
    Public Function GetIPAddress() As String
        Return SoapHost.Request.RemoteEndPoint.Address.ToString
    End Function

    Public Function IsUserCylavioBookingAdmin(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
        SyncLock Store.Lock
            Return CBool(Store.SignedIn(Username, Password, UserID)("CylavioBookingAdmin"))
        End SyncLock
    End Function

    Public Function IsUserAllowedCylavioBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
        SyncLock Store.Lock
            Return CBool(Store.SignedIn(Username, Password, UserID)("CylavioBookingsAllowed"))
        End SyncLock
    End Function

#End Region

End Class
