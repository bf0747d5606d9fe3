' Stands in for the Cylavio web service: the operations of the Properties job area on its main
' endpoint /Cylavio.asmx (adding a property, its descriptions and its owner's rate bands).

Partial Public Class CylavioService

#Region "Adding a property"

    ''' <summary>
    ''' Adds a property for an owner: the account itself or an owner it manages. 2 when the owner is
    ''' neither, 3 when the account already sees a property of this name, otherwise the new
    ''' property's ID, which is above the error codes 0 to 5. The property gets a default description
    ''' set holding its Overview.
    ''' </summary>
    Public Function AddNewProperty(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal OwnerUserID As Integer, ByVal Sleeps As Integer, ByVal PropertyName As String, ByVal RentalHome As Boolean, ByVal Area As Integer, ByVal Bedrooms As Integer, ByVal Bathrooms As String, ByVal Price As String, ByVal AOAProperty As Boolean, ByVal AOACategory As Integer) As Integer
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(UserName, Password, LoggedOnUserID)
            Dim Owner As DataRow = Store.UserByID(OwnerUserID)
            If Owner Is Nothing OrElse (Owner IsNot User AndAlso CInt(Owner("MCUserID")) <> LoggedOnUserID) Then Return 2
            PropertyName = Trim(PropertyName)
            If PropertyName = "" Then Return 0
            If Store.PropertiesOf(LoggedOnUserID).Any(Function(P) String.Equals(Store.NameOfProperty(P), PropertyName, StringComparison.OrdinalIgnoreCase)) Then Return 3
            Dim Baths As Decimal
            If Not Decimal.TryParse(Bathrooms, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Baths) Then Return 4

            Dim Properties As DataTable = Store.Table("Properties")
            Dim R As DataRow = Properties.NewRow
            R("ID") = Math.Max(Store.NewID(Properties), 6)
            R("UserID") = OwnerUserID
            R("MCUserID") = If(CBool(User("MC")), LoggedOnUserID, CInt(Owner("MCUserID")))
            R("PropertyName") = PropertyName
            R("MCPropertyName") = PropertyName
            R("Sleeps") = Sleeps
            R("Bedrooms") = Bedrooms
            R("Bathrooms") = Baths
            R("Area") = Area
            R("RentalHome") = RentalHome
            R("AOAProperty") = AOAProperty
            R("AOACategoryID") = If(AOAProperty, AOACategory, 0)
            R("DatePropertyAdded") = Date.Now
            Properties.Rows.Add(R)

            Dim Sets As DataTable = Store.Table("DescriptionSets")
            Dim DescriptionSet As DataRow = Sets.Rows.Add(Store.NewID(Sets), R("ID"), "Default", True)
            Dim Descriptions As DataTable = Store.Table("Descriptions")
            Dim Overview As DataRow = Descriptions.NewRow
            Overview("ID") = Store.NewID(Descriptions)
            Overview("PropertyID") = R("ID")
            Overview("DescriptionSetID") = DescriptionSet("ID")
            Overview("Title") = "Overview"
            Descriptions.Rows.Add(Overview)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The owners the company manages (ID, Name, FirstName, LastName, Email, Telephone), by name.
    ''' </summary>
    Public Function GetOwnerDetails(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Result As DataTable = NewTable("Owners", "ID:Int32 Name:String FirstName:String LastName:String Email:String Telephone:String")
            For Each U As DataRow In Store.Table("Users").Rows.Cast(Of DataRow).Where(Function(O) CInt(O("MCUserID")) = MCUserID).
                                         OrderBy(Function(O) CStr(O("LastName"))).ThenBy(Function(O) CStr(O("FirstName")))
                Result.Rows.Add(U("ID"), (CStr(U("FirstName")) & " " & CStr(U("LastName"))).Trim, U("FirstName"), U("LastName"), U("Email"), U("Telephone"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The AOA categories of the account's company (ID, MCUserID, Description, Rank), by rank.
    ''' </summary>
    Public Function GetAOACategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim MCUserID As Integer = CInt(Store.ManagingAccount(Store.SignedIn(Username, Password, UserID))("ID"))
            Dim Result As DataTable = Store.Table("AOACategories").Clone
            For Each R As DataRow In Store.Table("AOACategories").Rows.Cast(Of DataRow).Where(Function(C) CInt(C("MCUserID")) = MCUserID).OrderBy(Function(C) CInt(C("Rank")))
                Result.Rows.Add(R.ItemArray)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's contacts (VendorsOnly: its suppliers) with ID, FileAs, names, company, email,
    ''' telephone, category, check payee and address, by FileAs.
    ''' </summary>
    Public Function GetContactSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VendorsOnly As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("Contacts", "ID:Int32 FileAs:String FirstName:String LastName:String CompanyName:String EmailAddress:String Telephone1:String CategoryName:String CheckPayableTo:String Address:String")
            For Each C As DataRow In Store.Table("Contacts").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID AndAlso (CBool(R("Vendor")) OrElse Not VendorsOnly)).
                                         OrderBy(Function(R) CStr(R("FileAs")))
                Result.Rows.Add(C("ID"), C("FileAs"), C("FirstName"), C("LastName"), C("CompanyName"), C("EmailAddress"), C("Telephone1"), C("CategoryName"), C("CheckPayableTo"), C("Address"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

#Region "Property name and location"

    ''' <summary>
    ''' The columns of PropertyLocation with the Properties columns they show.
    ''' </summary>
    Private Shared ReadOnly LocationColumns(,) As String = {
        {"mcpropertyname", "MCPropertyName"}, {"propertyname", "PropertyName"}, {"BookingsOnly", "BookingsOnly"}, {"Commercial", "Commercial"},
        {"Furnished", "Furnished"}, {"LongTerm", "LongTerm"}, {"LongTermMonthlyRent", "LongTermMonthlyRent"}, {"propertyAddress1", "PropertyAddress1"},
        {"propertyAddress2", "PropertyAddress2"}, {"propertycity", "PropertyCity"}, {"propertycounty", "propertycounty"}, {"propertystate", "PropertyState"},
        {"propertycountry", "PropertyCountry"}, {"propertyzipcode", "propertyzipcode"}, {"xco", "xco"}, {"yco", "yco"}, {"telephone", "Telephone"},
        {"community", "community"}, {"PropertyType", "PropertyTypeID"}, {"CommunityID", "CommunityID"}}

    ''' <summary>
    ''' The location lists: Location_Countries (ID, Country), Location_States (ID, CountryID, State),
    ''' Location_Cities (ID, StateID, City) and Communities (ID, CityID, Community).
    ''' </summary>
    Public Function GetLocations(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return Pack(Store.Table("Location_Countries").Copy, Store.Table("Location_States").Copy, Store.Table("Location_Cities").Copy, Store.Table("Communities").Copy)
        End SyncLock
    End Function

    ''' <summary>
    ''' A property's name, address, type and community (table PropertyLocation, one row) and the
    ''' property types (PropertyTypes: ID, Type).
    ''' </summary>
    Public Function GetPropertyLocation(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, LoggedOnUserID)
            Dim Location As New DataTable("PropertyLocation")
            Location.Columns.Add("ID", GetType(Integer))
            For i As Integer = 0 To LocationColumns.GetLength(0) - 1
                Location.Columns.Add(LocationColumns(i, 0), Store.Table("Properties").Columns(LocationColumns(i, 1)).DataType)
            Next
            Dim Prop As DataRow = Store.PropertiesOf(LoggedOnUserID).FirstOrDefault(Function(P) CInt(P("ID")) = PropertyID)
            If Prop IsNot Nothing Then
                Dim Row As DataRow = Location.Rows.Add(PropertyID)
                For i As Integer = 0 To LocationColumns.GetLength(0) - 1
                    Row(LocationColumns(i, 0)) = Prop(LocationColumns(i, 1))
                Next
            End If
            Return Pack(Location, Store.Table("PropertyTypes").Copy)
        End SyncLock
    End Function

    ''' <summary>
    ''' The changed rows of PropertyLocation, for properties the account sees; "" when stored.
    ''' </summary>
    Public Function SavePropertyLocationDS(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DSPropertyLocation As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, LoggedOnUserID)
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(LoggedOnUserID)
            For Each R As DataRow In DSPropertyLocation.Tables("PropertyLocation").Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                Dim Prop As DataRow = Properties.FirstOrDefault(Function(P) CInt(P("ID")) = CInt(R("ID")))
                If Prop Is Nothing Then Return "There is no such property."
                For i As Integer = 0 To LocationColumns.GetLength(0) - 1
                    If R.Table.Columns.Contains(LocationColumns(i, 0)) AndAlso Not IsDBNull(R(LocationColumns(i, 0))) Then Prop(LocationColumns(i, 1)) = R(LocationColumns(i, 0))
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Property descriptions"

    ''' <summary>
    ''' The description sets of a property the account sees (ID, SetName, DefaultSet).
    ''' </summary>
    Public Function GetDescriptionSetNames(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = Store.Table("DescriptionSets").Clone
            If Store.PropertiesOf(UserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then
                For Each R As DataRow In Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Where(Function(S) CInt(S("PropertyID")) = PropertyID).OrderBy(Function(S) CInt(S("ID")))
                    Result.Rows.Add(R.ItemArray)
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Stores one description's HTML; "" when saved, otherwise what went wrong. The program sends
    ''' the property owner's ID in UserID, so the credentials alone name the account.
    ''' </summary>
    Public Function SaveDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal Descriptiontext As String, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim Description As DataRow = DescriptionOf(UserName, Password, PropertyID, DescriptionID)
            If Description Is Nothing Then Return "There is no such description for this property."
            Description("Description") = If(Descriptiontext, "")
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The titles of a property's descriptions (dsDescriptions: ID, Title) in their new order.
    ''' </summary>
    Public Function SaveDescriptions(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsDescriptions As DataSet, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim Order As Integer = 0
            For Each R As DataRow In dsDescriptions.Tables(0).Rows
                Dim Description As DataRow = DescriptionOf(UserName, Password, PropertyID, CInt(R("ID")))
                If Description Is Nothing Then Continue For
                Description("Title") = Left(Trim(R("Title").ToString), 30)
                Description("SortOrder") = Order
                Order += 1
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds an empty description at the end of one of the property's sets; its ID, 0 when the set
    ''' is not the property's.
    ''' </summary>
    Public Function AddDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal Title As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer) As Integer
        SyncLock Store.Lock
            If Not Sees(UserName, Password, PropertyID) Then Return 0
            If Not Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Any(Function(S) CInt(S("ID")) = DescriptionSetID AndAlso CInt(S("PropertyID")) = PropertyID) Then Return 0
            Dim Descriptions As DataTable = Store.Table("Descriptions")
            Dim InSet = Descriptions.Rows.Cast(Of DataRow).Where(Function(D) CInt(D("DescriptionSetID")) = DescriptionSetID)
            Dim R As DataRow = Descriptions.NewRow
            R("ID") = Store.NewID(Descriptions)
            R("PropertyID") = PropertyID
            R("DescriptionSetID") = DescriptionSetID
            R("Title") = Left(Trim(If(Title, "")), 30)
            R("SortOrder") = If(InSet.Any, InSet.Max(Function(D) CInt(D("SortOrder"))) + 1, 0)
            Descriptions.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes one description of a set; the set's first (its Overview) stays.
    ''' </summary>
    Public Function DeleteDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal UserID As Integer, ByVal DescriptionSetID As Integer) As String
        SyncLock Store.Lock
            Dim Description As DataRow = DescriptionOf(UserName, Password, PropertyID, DescriptionID)
            If Description Is Nothing OrElse CInt(Description("DescriptionSetID")) <> DescriptionSetID Then Return "There is no such description for this property."
            Dim First As DataRow = Store.Table("Descriptions").Rows.Cast(Of DataRow).Where(Function(D) CInt(D("DescriptionSetID")) = DescriptionSetID).
                                       OrderBy(Function(D) CInt(D("SortOrder"))).ThenBy(Function(D) CInt(D("ID"))).First
            If First Is Description Then Return "You can not delete the Overview"
            Description.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Function Sees(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer) As Boolean
        Dim User As DataRow = AccountOf(UserName, Password)
        Return Store.PropertiesOf(CInt(User("ID"))).Any(Function(P) CInt(P("ID")) = PropertyID)
    End Function

    ''' <summary>
    ''' A description of a property the account (named by its credentials) sees, or Nothing.
    ''' </summary>
    Private Function DescriptionOf(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal DescriptionID As Integer) As DataRow
        If Not Sees(UserName, Password, PropertyID) Then Return Nothing
        Return Store.Table("Descriptions").Rows.Cast(Of DataRow).FirstOrDefault(Function(D) CInt(D("ID")) = DescriptionID AndAlso CInt(D("PropertyID")) = PropertyID)
    End Function

#End Region

#Region "Owner rates"

    ''' <summary>
    ''' The owner's rate bands of a property the account sees (table rates: ID, PropertyID,
    ''' DateFrom, DateTo, USRate, UKRate, Clash), by start date.
    ''' </summary>
    Public Function WEBGetRates(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Result As DataTable = Store.Table("OwnerRates").Clone
            Result.TableName = "rates"
            If Store.PropertiesOf(MCUserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then
                For Each R As DataRow In Store.Table("OwnerRates").Rows.Cast(Of DataRow).Where(Function(B) CInt(B("PropertyID")) = PropertyID).OrderBy(Function(B) CDate(B("DateFrom")))
                    Result.Rows.Add(R.ItemArray)
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The added, changed and deleted rate bands of the rates table WEBGetRates gave. False, with
    ''' nothing stored, when the account doesn't see the property or a band ends before it starts.
    ''' </summary>
    Public Function WEBSaveRates(ByVal DS As DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If Not Store.PropertiesOf(MCUserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then Return False
            Dim Rates As DataTable = Store.Table("OwnerRates")
            Dim Changes As DataTable = DS.Tables("rates")
            If Changes.Rows.Cast(Of DataRow).Any(Function(R) R.RowState <> DataRowState.Deleted AndAlso CDate(R("DateTo")) <= CDate(R("DateFrom"))) Then Return False
            Dim Band = Function(ID As Object) Rates.Rows.Cast(Of DataRow).FirstOrDefault(Function(B) B.RowState <> DataRowState.Deleted AndAlso CInt(B("PropertyID")) = PropertyID AndAlso Not IsDBNull(ID) AndAlso CInt(B("ID")) = CInt(ID))
            For Each R As DataRow In Changes.Rows
                Select Case R.RowState
                    Case DataRowState.Deleted
                        Dim Old As DataRow = Band(R("ID", DataRowVersion.Original))
                        If Old IsNot Nothing Then Old.Delete()
                    Case DataRowState.Added, DataRowState.Modified
                        Dim Target As DataRow = If(R.RowState = DataRowState.Modified, Band(R("ID")), Nothing)
                        If Target Is Nothing Then
                            Target = Rates.NewRow
                            Target("ID") = Store.NewID(Rates)
                            Target("PropertyID") = PropertyID
                            Rates.Rows.Add(Target)
                        End If
                        Target("DateFrom") = CDate(R("DateFrom")).Date
                        Target("DateTo") = CDate(R("DateTo")).Date
                        For Each Name As String In {"USRate", "UKRate", "Clash"}
                            If Changes.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then Target(Name) = R(Name)
                        Next
                End Select
            Next
            Store.Save()
            Return True
        End SyncLock
    End Function

#End Region

End Class
