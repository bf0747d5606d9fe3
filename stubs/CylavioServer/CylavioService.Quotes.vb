' Stands in for the Cylavio web service: the Quotes Manager settings operations of /Cylavio.asmx
' (quote and tax settings, tax locations, online booking terms, MC rate sets with their date bands
' and assignments, general rate settings, cart extras).
Imports System.Globalization

Partial Public Class CylavioService

#Region "Quote settings"

    ''' <summary>
    ''' A property's quote options (QuoteOptions, one row) with its currency and tax location.
    ''' </summary>
    Public Function WEBGetQuoteOptions(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim P As DataRow = PropertyOf(MCUserID, PropertyID)
            Dim Options As DataTable = Store.Table("QuoteOptions").Clone
            Options.Columns.Add("Currency", GetType(String))
            Options.Columns.Add("PropertyTaxRateLocation", GetType(Integer))
            Dim R As DataRow = Options.Rows.Add(Store.QuoteOptionsOf(PropertyID).ItemArray)
            R("Currency") = P("Currency")
            R("PropertyTaxRateLocation") = P("PropertyTaxRateLocation")
            Store.Save()
            Return Pack(Options)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed quote options row of a property (its currency and tax location into the
    ''' property). False when the account doesn't see the property.
    ''' </summary>
    Public Function WEBSaveQuoteOptions(ByVal DS As DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim P As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(R) CInt(R("ID")) = PropertyID)
            If P Is Nothing Then Return False
            If DS Is Nothing OrElse Not DS.Tables.Contains("QuoteOptions") Then Return True
            For Each R As DataRow In DS.Tables("QuoteOptions").Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                Dim Options As DataRow = Store.QuoteOptionsOf(PropertyID)
                DataStore.CopyValues(R, Options)
                Options("PropertyID") = PropertyID
                For Each Name As String In {"Currency", "PropertyTaxRateLocation"}
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then P(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return True
        End SyncLock
    End Function

    ''' <summary>
    ''' Copies a property's taxable settings (which taxes are charged on what) to every other
    ''' property of the account. "" when copied.
    ''' </summary>
    Public Function CopyTaxableSettingsToAllProperties(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            PropertyOf(UserID, SourcePropertyID)
            Dim Source As DataRow = Store.QuoteOptionsOf(SourcePropertyID)
            For Each P As DataRow In Store.PropertiesOf(UserID)
                Dim Options As DataRow = Store.QuoteOptionsOf(CInt(P("ID")))
                For Each Name As String In DataStore.TaxableColumns
                    Options(Name) = Source(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a tax location of the account with its three tax rates (percentages). "" when added.
    ''' </summary>
    Public Function AddNewTaxLocation(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal Location As String, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, LoggedOnUserID)
            Location = If(Location, "").Trim
            If Location = "" Then Return "Please enter a location name"
            Dim Regions As DataTable = Store.Table("TaxRegions")
            If Regions.Rows.Cast(Of DataRow).Any(Function(R) CInt(R("MCUserID")) = LoggedOnUserID AndAlso String.Equals(CStr(R("Location")), Location, StringComparison.OrdinalIgnoreCase)) Then
                Return "There is already a tax location named " & Location
            End If
            Dim Region As DataRow = Regions.NewRow
            Region("ID") = Store.NewID(Regions)
            Region("MCUserID") = LoggedOnUserID
            Region("Location") = Location
            Region("SalesTaxRate") = SalesTax
            Region("TouristTaxRate") = TouristTax
            Region("OtherTaxRate") = OtherTax
            Regions.Rows.Add(Region)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The names of the company's three taxes ("" for a tax it doesn't charge).
    ''' </summary>
    Public Function GetTaxNames(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As sTaxNames
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Settings As DataRow = Store.SettingsRowOf("MCSettings", MCUserID)
            Return New sTaxNames With {.Tax1 = CStr(Settings("SalesTaxName")), .Tax2 = CStr(Settings("TouristTaxName")), .Tax3 = CStr(Settings("OtherTaxName"))}
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's share of the cleaning fee (GlobalQuoteSettings, one row).
    ''' </summary>
    Public Function GetGlobalQuoteSettings(ByVal Username As String, ByVal password As String, ByVal UserID As Integer) As DataSet
        Return CompanyRow(Username, password, UserID, "GlobalQuoteSettings")
    End Function

    Public Function SaveGlobalQuoteSettings(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        Return SaveCompanyRow(Username, password, UserID, ds, "GlobalQuoteSettings")
    End Function

    ''' <summary>
    ''' The currencies a rate set may be in (Code, Name), by code.
    ''' </summary>
    Public Function GetCurrencyList() As DataSet
        Dim Currencies As DataTable = NewTable("Currencies", "Code:String Name:String")
        Dim Names As New SortedDictionary(Of String, String)
        For Each Culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
            Try
                Dim Region As New RegionInfo(Culture.Name)
                If Not Names.ContainsKey(Region.ISOCurrencySymbol) Then Names(Region.ISOCurrencySymbol) = Region.CurrencyEnglishName
            Catch ex As ArgumentException
            End Try
        Next
        For Each Pair As KeyValuePair(Of String, String) In Names
            Currencies.Rows.Add(Pair.Key, Pair.Value)
        Next
        Return Pack(Currencies)
    End Function

#End Region

#Region "Online booking settings and terms"

    Private Shared ReadOnly OnlineBookingColumns() As String = {"AllowOnlineBooking", "MCTermsAndConditions", "OnlineBookingsDownPaymentSetting",
                                                                "OnlineBookingsDownPaymentC1", "DepositPercentToIncludeOptionalExtras"}

    ''' <summary>
    ''' A property's online booking settings (OnlineBookingSettings, one row: PropertyID and the
    ''' online booking columns of QuoteOptions).
    ''' </summary>
    Public Function GetOnlineBookingSettings(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            PropertyOf(MCUserID, PropertyID)
            Dim Options As DataRow = Store.QuoteOptionsOf(PropertyID)
            Dim Settings As DataTable = NewTable("OnlineBookingSettings", "PropertyID:Int32")
            For Each Name As String In OnlineBookingColumns
                Settings.Columns.Add(Name, Options.Table.Columns(Name).DataType)
            Next
            Dim R As DataRow = Settings.Rows.Add(PropertyID)
            For Each Name As String In OnlineBookingColumns
                R(Name) = Options(Name)
            Next
            Store.Save()
            Return Pack(Settings)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves a property's changed online booking settings; a terms set must be the company's. ""
    ''' when saved.
    ''' </summary>
    Public Function SaveOnlineBookingSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsOnlineBookings As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            PropertyOf(MCUserID, PropertyID)
            If dsOnlineBookings Is Nothing OrElse dsOnlineBookings.Tables.Count = 0 Then Return ""
            Dim Options As DataRow = Store.QuoteOptionsOf(PropertyID)
            For Each R As DataRow In dsOnlineBookings.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                For Each Name As String In OnlineBookingColumns
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then Options(Name) = R(Name)
                Next
            Next
            Dim TermsID As Integer = CInt(Options("MCTermsAndConditions"))
            If TermsID > 0 AndAlso TermsOf(MCUserID, TermsID) Is Nothing Then
                Store.Table("QuoteOptions").RejectChanges()
                Return "There is no set of terms and conditions with ID " & TermsID
            End If
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Function TermsOf(ByVal MCUserID As Integer, ByVal TermsID As Integer) As DataRow
        Return Store.Table("TermsAndConditions").Rows.Cast(Of DataRow).FirstOrDefault(Function(T) CInt(T("ID")) = TermsID AndAlso CInt(T("MCUserID")) = MCUserID)
    End Function

    ''' <summary>
    ''' The company's sets of terms and conditions (TermsAndConditions: ID, MCUserID, TermsName,
    ''' Terms; with NamesOnly just ID and TermsName), all or the one of TermsID, by ID.
    ''' </summary>
    Public Function GetTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer, ByVal NamesOnly As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Terms As DataTable = If(NamesOnly, NewTable("TermsAndConditions", "ID:Int32 TermsName:String"), Store.Table("TermsAndConditions").Clone)
            For Each T As DataRow In Store.Table("TermsAndConditions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID AndAlso (TermsID = 0 OrElse CInt(R("ID")) = TermsID)).OrderBy(Function(R) CInt(R("ID")))
                If NamesOnly Then
                    Terms.Rows.Add(T("ID"), T("TermsName"))
                Else
                    Terms.Rows.Add(T.ItemArray)
                End If
            Next
            Return Pack(Terms)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds an empty set of terms; its ID.
    ''' </summary>
    Public Function AddTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Terms As DataTable = Store.Table("TermsAndConditions")
            Dim R As DataRow = Terms.NewRow
            R("ID") = Store.NewID(Terms)
            R("MCUserID") = MCUserID
            R("TermsName") = "New terms and conditions"
            Terms.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed (and deleted) sets of terms. "" when saved.
    ''' </summary>
    Public Function SaveTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsTerms As DataSet) As String
        Return SaveCompanyList(Username, Password, MCUserID, dsTerms, "TermsAndConditions")
    End Function

    ''' <summary>
    ''' The names of the company's properties whose online bookings use a set of terms, one a line;
    ''' "" for none.
    ''' </summary>
    Public Function CheckIfTermsAssignedToProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Names As New List(Of String)
            For Each P As DataRow In Store.PropertiesOf(MCUserID)
                Dim Options As DataRow = Store.Table("QuoteOptions").Rows.Cast(Of DataRow).FirstOrDefault(Function(O) CInt(O("PropertyID")) = CInt(P("ID")))
                If Options IsNot Nothing AndAlso CInt(Options("MCTermsAndConditions")) = TermsID Then Names.Add(Store.NameOfProperty(P))
            Next
            Return String.Join(vbCrLf, Names)
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a set of terms no property uses. "" when deleted.
    ''' </summary>
    Public Function DeleteTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer) As String
        SyncLock Store.Lock
            Dim InUse As String = CheckIfTermsAssignedToProperty(Username, Password, MCUserID, TermsID)
            If InUse <> "" Then Return "These properties use the terms: " & InUse
            Dim Terms As DataRow = TermsOf(MCUserID, TermsID)
            If Terms Is Nothing Then Return "There is no set of terms and conditions with ID " & TermsID
            Terms.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Rate sets"

    Private Function RateSetOf(ByVal MCUserID As Integer, ByVal RateSetID As Integer) As DataRow
        Return Store.Table("RateSets").Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("ID")) = RateSetID AndAlso CInt(S("MCUserID")) = MCUserID)
    End Function

    Private Function BandsOf(ByVal RateSetID As Integer) As List(Of DataRow)
        Return Store.Table("RateBands").Rows.Cast(Of DataRow).Where(Function(B) B.RowState <> DataRowState.Deleted AndAlso CInt(B("RateSetID")) = RateSetID).OrderBy(Function(B) CDate(B("DateFrom"))).ToList
    End Function

    ''' <summary>
    ''' Whether DateFrom to DateTo (both days included) overlaps a band of the set other than
    ''' ExceptID.
    ''' </summary>
    Private Function BandClashes(ByVal RateSetID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal ExceptID As Integer) As Boolean
        Return BandsOf(RateSetID).Any(Function(B) CInt(B("ID")) <> ExceptID AndAlso CDate(B("DateFrom")).Date <= DateTo.Date AndAlso CDate(B("DateTo")).Date >= DateFrom.Date)
    End Function

    ''' <summary>
    ''' The company's rate sets (RateSets: ID, MCUserID, SetName, WeeklyDailyMonthly, Currency,
    ''' DaysInMonth, IncludesTax, BasedOnArrivalDateBandOnly, CombinationMonthlyCalcs), by name.
    ''' </summary>
    Public Function GetRateSets(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Sets As DataTable = Store.Table("RateSets").Clone
            For Each S As DataRow In Store.Table("RateSets").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID).OrderBy(Function(R) CStr(R("SetName")))
                Sets.Rows.Add(S.ItemArray)
            Next
            Return Pack(Sets)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a rate set with the company's default month settings; its ID (0 for a blank name).
    ''' </summary>
    Public Function AddRateSet(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetName As String, ByVal WeeklyDailyMonthly As Integer, ByVal CurrencyCode As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If If(RateSetName, "").Trim = "" Then Return 0
            Return NewRateSet(MCUserID, RateSetName.Trim, WeeklyDailyMonthly, CurrencyCode)
        End SyncLock
    End Function

    Private Function NewRateSet(ByVal MCUserID As Integer, ByVal SetName As String, ByVal WeeklyDailyMonthly As Integer, ByVal CurrencyCode As String) As Integer
        Dim Defaults As DataRow = Store.SettingsRowOf("GeneralRateSettings", MCUserID)
        Dim Sets As DataTable = Store.Table("RateSets")
        Dim R As DataRow = Sets.NewRow
        R("ID") = Store.NewID(Sets)
        R("MCUserID") = MCUserID
        R("SetName") = SetName
        R("WeeklyDailyMonthly") = WeeklyDailyMonthly
        If If(CurrencyCode, "") <> "" Then R("Currency") = CurrencyCode
        R("DaysInMonth") = Defaults("RateSets_DaysInMonth")
        R("BasedOnArrivalDateBandOnly") = Defaults("RateSets_BasedOnArrivalDateBandOnly")
        R("CombinationMonthlyCalcs") = Defaults("RateSets_CombinationMonthlyCalcs")
        Sets.Rows.Add(R)
        Store.Save()
        Return CInt(R("ID"))
    End Function

    ''' <summary>
    ''' Renames a rate set and changes its settings. "" when saved.
    ''' </summary>
    Public Function UpdateRateSet(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal RateSetName As String, ByVal DaysInMonth As Integer, ByVal BasedOnArrivalDateBandOnly As Boolean, ByVal CombinationMonthlyCalcs As Boolean, ByVal WeeklyDailyMonthly As Integer, ByVal IncludesTax As Boolean, ByVal CurrencyCode As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim R As DataRow = RateSetOf(MCUserID, RateSetID)
            If R Is Nothing Then Return "There is no rate set with ID " & RateSetID
            If If(RateSetName, "").Trim = "" Then Return "The rate set needs a name"
            R("SetName") = RateSetName.Trim
            R("DaysInMonth") = If(DaysInMonth > 0, DaysInMonth, 28)
            R("BasedOnArrivalDateBandOnly") = BasedOnArrivalDateBandOnly
            R("CombinationMonthlyCalcs") = CombinationMonthlyCalcs
            R("WeeklyDailyMonthly") = WeeklyDailyMonthly
            R("IncludesTax") = IncludesTax
            If If(CurrencyCode, "") <> "" Then R("Currency") = CurrencyCode
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The names of the properties quoted from a rate set, one a line; "" when none is.
    ''' </summary>
    Public Function CheckIfRateSetUsed(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return String.Join(vbCrLf, Store.PropertiesOf(MCUserID).Where(Function(P) CInt(P("MCQuoteRateSetID")) = RateSetID).Select(Function(P) Store.NameOfProperty(P)))
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a rate set with its bands; the properties quoted from it are left with none. ""
    ''' when deleted.
    ''' </summary>
    Public Function DeleteRateSet(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim R As DataRow = RateSetOf(MCUserID, RateSetID)
            If R Is Nothing Then Return "There is no rate set with ID " & RateSetID
            For Each B As DataRow In BandsOf(RateSetID)
                B.Delete()
            Next
            For Each P As DataRow In Store.PropertiesOf(MCUserID).Where(Function(X) CInt(X("MCQuoteRateSetID")) = RateSetID)
                P("MCQuoteRateSetID") = 0
            Next
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Replaces the bands of a set by copies of another set's: their dates and rates
    ''' (SelectCopy 0) or their dates only (1, the rates start at 0). "" when copied.
    ''' </summary>
    Public Function CopyRateSetBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SourceRateSetID As Integer, ByVal DestinationRateSetID As Integer, ByVal SelectCopy As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If RateSetOf(MCUserID, SourceRateSetID) Is Nothing Then Return "There is no rate set with ID " & SourceRateSetID
            If RateSetOf(MCUserID, DestinationRateSetID) Is Nothing Then Return "There is no rate set with ID " & DestinationRateSetID
            If SourceRateSetID = DestinationRateSetID Then Return "A rate set can not be copied to itself"
            Dim OldBands As List(Of DataRow) = BandsOf(DestinationRateSetID)
            Dim Bands As DataTable = Store.Table("RateBands")
            For Each B As DataRow In BandsOf(SourceRateSetID)
                Dim Copy As DataRow = Bands.NewRow
                DataStore.CopyValues(B, Copy)
                Copy("ID") = Store.NewID(Bands)
                Copy("RateSetID") = DestinationRateSetID
                If SelectCopy = 1 Then
                    For Each Name As String In {"USRate", "DailyRate", "MonthlyRate", "FloorRate"}
                        Copy(Name) = 0D
                    Next
                End If
                Bands.Rows.Add(Copy)
            Next
            For Each B As DataRow In OldBands
                B.Delete()
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Rate bands"

    ''' <summary>
    ''' The date bands of one of the company's rate sets, by start date (RateBands: the stored
    ''' columns and MissingBand, 0, which the panel sets to -1 where a gap follows).
    ''' </summary>
    Public Function GetRateBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Bands As DataTable = Store.Table("RateBands").Clone
            Bands.Columns.Add("MissingBand", GetType(Integer)).DefaultValue = 0
            If RateSetOf(MCUserID, RateSetID) IsNot Nothing Then
                For Each B As DataRow In BandsOf(RateSetID)
                    Bands.Rows.Add(B.ItemArray.Concat({CObj(0)}).ToArray)
                Next
            End If
            Return Pack(Bands)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a date band to a rate set, with the company's default arrival and departure days; its
    ''' ID, 0 when it ends before it starts or overlaps another band.
    ''' </summary>
    Public Function AddRateBand(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal DateFrom As Date, ByVal dateto As Date, ByVal USRate As Decimal, ByVal DailyRate As Decimal, ByVal MonthlyRate As Decimal, ByVal FloorRate As Decimal, ByVal MinNightsStay As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If RateSetOf(MCUserID, RateSetID) Is Nothing Then Return 0
            If dateto.Date <= DateFrom.Date OrElse BandClashes(RateSetID, DateFrom, dateto, 0) Then Return 0
            Dim Defaults As DataRow = Store.SettingsRowOf("GeneralRateSettings", MCUserID)
            Dim Bands As DataTable = Store.Table("RateBands")
            Dim B As DataRow = Bands.NewRow
            B("ID") = Store.NewID(Bands)
            B("RateSetID") = RateSetID
            B("DateFrom") = DateFrom.Date
            B("DateTo") = dateto.Date
            B("USRate") = USRate
            B("DailyRate") = DailyRate
            B("MonthlyRate") = MonthlyRate
            B("FloorRate") = FloorRate
            B("MinNightsStay") = MinNightsStay
            B("ArrivalDays") = Defaults("RateSets_DefaultArrivalDays")
            B("DepartureDays") = Defaults("RateSets_DefaultDepartureDays")
            Bands.Rows.Add(B)
            Store.Save()
            Return CInt(B("ID"))
        End SyncLock
    End Function

    Private Function RateBandOf(ByVal MCUserID As Integer, ByVal RateBandID As Integer) As DataRow
        Dim B As DataRow = Store.Table("RateBands").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) R.RowState <> DataRowState.Deleted AndAlso CInt(R("ID")) = RateBandID)
        If B Is Nothing OrElse RateSetOf(MCUserID, CInt(B("RateSetID"))) Is Nothing Then Return Nothing
        Return B
    End Function

    Public Function DeleteRateBand(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateBandID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim B As DataRow = RateBandOf(MCUserID, RateBandID)
            If B Is Nothing Then Return "There is no rate band with ID " & RateBandID
            B.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed and deleted bands of the bands grid (dates, season, rates, minimum stay,
    ''' arrival and departure days). Nothing is saved, and the reason returned, when a band would
    ''' end before it starts or overlap another; "" when saved.
    ''' </summary>
    Public Function SaveMCRateBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsRateBands As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsRateBands Is Nothing OrElse dsRateBands.Tables.Count = 0 Then Return ""
            Dim Changed As New List(Of DataRow)
            For Each R As DataRow In dsRateBands.Tables(0).Rows
                If R.RowState <> DataRowState.Modified AndAlso R.RowState <> DataRowState.Deleted Then Continue For
                Dim Version As DataRowVersion = If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                Dim B As DataRow = RateBandOf(MCUserID, CInt(R("ID", Version)))
                If B Is Nothing Then
                    Store.Table("RateBands").RejectChanges()
                    Return "There is no rate band with ID " & CInt(R("ID", Version))
                End If
                If R.RowState = DataRowState.Deleted Then
                    B.Delete()
                Else
                    Dim RateSetID As Integer = CInt(B("RateSetID"))
                    DataStore.CopyValues(R, B)
                    B("RateSetID") = RateSetID
                    Changed.Add(B)
                End If
            Next
            For Each B As DataRow In Changed
                If CDate(B("DateTo")).Date <= CDate(B("DateFrom")).Date OrElse BandClashes(CInt(B("RateSetID")), CDate(B("DateFrom")), CDate(B("DateTo")), CInt(B("ID"))) Then
                    Dim Message As String = "The band from " & Format(CDate(B("DateFrom")), "dd MMM yyyy") & " to " & Format(CDate(B("DateTo")), "dd MMM yyyy") & " ends before it starts or overlaps another date range"
                    Store.Table("RateBands").RejectChanges()
                    Return Message
                End If
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Rate set assignment and general rate settings"

    ''' <summary>
    ''' The company's properties with the rate set each is quoted from (PropertyRatesAssignment: ID
    ''' the property's, MCPropertyName, MCQuoteRateSetID, 0 for none), by name.
    ''' </summary>
    Public Function GetMCPropertyRatesAssignment(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Assignment As DataTable = NewTable("PropertyRatesAssignment", "ID:Int32 MCPropertyName:String MCQuoteRateSetID:Int32")
            For Each P As DataRow In Store.PropertiesOf(MCUserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Assignment.Rows.Add(P("ID"), Store.NameOfProperty(P), P("MCQuoteRateSetID"))
            Next
            Return Pack(Assignment)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed rate set of each property (0 none, else one of the company's sets). ""
    ''' when saved.
    ''' </summary>
    Public Function SaveMCPropertyRatesAssignments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyRateAssignments As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsPropertyRateAssignments Is Nothing OrElse dsPropertyRateAssignments.Tables.Count = 0 Then Return ""
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(MCUserID)
            For Each R As DataRow In dsPropertyRateAssignments.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim P As DataRow = Properties.FirstOrDefault(Function(X) CInt(X("ID")) = CInt(R("ID")))
                If P Is Nothing Then Return "There is no property with ID " & CInt(R("ID"))
                Dim RateSetID As Integer = If(IsDBNull(R("MCQuoteRateSetID")), 0, CInt(R("MCQuoteRateSetID")))
                If RateSetID <> 0 AndAlso RateSetOf(MCUserID, RateSetID) Is Nothing Then Return "There is no rate set with ID " & RateSetID
                P("MCQuoteRateSetID") = RateSetID
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The defaults of the company's new rate sets and bands (GeneralRateSettings, one row).
    ''' </summary>
    Public Function GetGeneralRateSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        Return CompanyRow(Username, Password, UserID, "GeneralRateSettings")
    End Function

    Public Function SaveGeneralRateSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        Return SaveCompanyRow(Username, Password, UserID, ds, "GeneralRateSettings")
    End Function

    ''' <summary>
    ''' Makes a weekly rate set of each company property that has owner rate bands and no rate set
    ''' yet, named after the property, with those bands (the first currency's rate as the weekly
    ''' rate), and quotes the property from it. "" when done.
    ''' </summary>
    Public Function MCConvertOldRateBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Bands As DataTable = Store.Table("RateBands")
            For Each P As DataRow In Store.PropertiesOf(MCUserID).Where(Function(X) CInt(X("MCQuoteRateSetID")) = 0)
                Dim PropertyID As Integer = CInt(P("ID"))
                Dim OwnerRates As List(Of DataRow) = Store.Table("OwnerRates").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = PropertyID).OrderBy(Function(R) CDate(R("DateFrom"))).ToList
                If OwnerRates.Count = 0 Then Continue For
                Dim RateSetID As Integer = NewRateSet(MCUserID, Store.NameOfProperty(P), 0, CStr(P("Currency")))
                Dim Defaults As DataRow = Store.SettingsRowOf("GeneralRateSettings", MCUserID)
                For Each R As DataRow In OwnerRates
                    Dim B As DataRow = Bands.NewRow
                    B("ID") = Store.NewID(Bands)
                    B("RateSetID") = RateSetID
                    B("DateFrom") = CDate(R("DateFrom")).Date
                    B("DateTo") = CDate(R("DateTo")).Date
                    B("USRate") = R("USRate")
                    B("MinNightsStay") = Defaults("RateSets_DefaultMinNights")
                    B("ArrivalDays") = Defaults("RateSets_DefaultArrivalDays")
                    B("DepartureDays") = Defaults("RateSets_DefaultDepartureDays")
                    Bands.Rows.Add(B)
                Next
                P("MCQuoteRateSetID") = RateSetID
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Cart extras"

    Private Function QuoteAdditionOf(ByVal MCUserID As Integer, ByVal QA_ID As Integer) As DataRow
        Return Store.Table("QuoteAdditions").Rows.Cast(Of DataRow).FirstOrDefault(Function(Q) CInt(Q("ID")) = QA_ID AndAlso CInt(Q("MCUserID")) = MCUserID)
    End Function

    ''' <summary>
    ''' The cart extras of the account's company (QuoteAdditions, all columns), by code: all of them
    ''' or the one of QA_ID; for a PropertyID, those offered on that property.
    ''' </summary>
    Public Function GetQuoteAdditions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QA_ID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim MCUserID As Integer = CInt(Store.ManagingAccount(User)("ID"))
            Dim Assigned As New HashSet(Of Integer)
            If PropertyID > 0 Then
                PropertyOf(UserID, PropertyID)
                For Each A As DataRow In Store.Table("QuoteAdditionProperties").Rows
                    If CInt(A("PropertyID")) = PropertyID Then Assigned.Add(CInt(A("QuoteAdditionID")))
                Next
            End If
            Dim Additions As DataTable = Store.Table("QuoteAdditions").Clone
            For Each Q As DataRow In Store.Table("QuoteAdditions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID).OrderBy(Function(R) CStr(R("ItemCode")))
                If QA_ID > 0 AndAlso CInt(Q("ID")) <> QA_ID Then Continue For
                If PropertyID > 0 AndAlso Not CBool(Q("ApplyToAllProperties")) AndAlso Not Assigned.Contains(CInt(Q("ID"))) Then Continue For
                Additions.Rows.Add(Q.ItemArray)
            Next
            Return Pack(Additions)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's properties an extra can be offered on (Properties: ID, MCPropertyName), by name.
    ''' </summary>
    Public Function GetQASelectPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName:String")
            For Each P As DataRow In Store.PropertiesOf(MCUserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Properties.Rows.Add(P("ID"), Store.NameOfProperty(P))
            Next
            Return Pack(Properties)
        End SyncLock
    End Function

    ''' <summary>
    ''' The properties an extra is offered on (QuoteAdditionProperties: ID, QuoteAdditionID,
    ''' PropertyID, MCPropertyName), by name.
    ''' </summary>
    Public Function GetQuoteAdditions_Property(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Selected As DataTable = NewTable("QuoteAdditionProperties", "ID:Int32 QuoteAdditionID:Int32 PropertyID:Int32 MCPropertyName:String")
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            If QuoteAdditionOf(MCUserID, QA_ID) IsNot Nothing Then
                Dim Rows As New List(Of Object())
                For Each A As DataRow In Store.Table("QuoteAdditionProperties").Rows
                    Dim P As DataRow = Nothing
                    If CInt(A("QuoteAdditionID")) = QA_ID AndAlso Properties.TryGetValue(CInt(A("PropertyID")), P) Then
                        Rows.Add(New Object() {A("ID"), QA_ID, A("PropertyID"), Store.NameOfProperty(P)})
                    End If
                Next
                For Each Values As Object() In Rows.OrderBy(Function(V) CStr(V(3)))
                    Selected.Rows.Add(Values)
                Next
            End If
            Return Pack(Selected)
        End SyncLock
    End Function

    ''' <summary>
    ''' Whether the company has an extra with this code (any case).
    ''' </summary>
    Public Function QuoteAdditionCodeExists(ByVal MCUserID As Integer, ByVal ItemCode As String) As Boolean
        SyncLock Store.Lock
            Dim Code As String = If(ItemCode, "").Trim
            Return Store.Table("QuoteAdditions").Rows.Cast(Of DataRow).Any(Function(Q) CInt(Q("MCUserID")) = MCUserID AndAlso String.Equals(CStr(Q("ItemCode")), Code, StringComparison.OrdinalIgnoreCase))
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a cart extra (with no fee until edited); its ID, 0 when the code or description is
    ''' blank or the code is taken.
    ''' </summary>
    Public Function AddQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ItemCode As String, ByVal ItemDescription As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            ItemCode = If(ItemCode, "").Trim
            ItemDescription = If(ItemDescription, "").Trim
            If ItemCode = "" OrElse ItemDescription = "" OrElse QuoteAdditionCodeExists(MCUserID, ItemCode) Then Return 0
            Dim Additions As DataTable = Store.Table("QuoteAdditions")
            Dim Q As DataRow = Additions.NewRow
            Q("ID") = Store.NewID(Additions)
            Q("MCUserID") = MCUserID
            Q("ItemCode") = ItemCode
            Q("ItemDescription") = ItemDescription
            Additions.Rows.Add(Q)
            Store.Save()
            Return CInt(Q("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a cart extra with its property list. "" when deleted.
    ''' </summary>
    Public Function DeleteQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Q As DataRow = QuoteAdditionOf(MCUserID, QA_ID)
            If Q Is Nothing Then Return "There is no item with ID " & QA_ID
            For Each A As DataRow In Store.Table("QuoteAdditionProperties").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("QuoteAdditionID")) = QA_ID).ToList
                A.Delete()
            Next
            Q.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed cart extras. "" when saved.
    ''' </summary>
    Public Function SaveQuoteAdditions(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsQA As DataSet) As String
        Return SaveCompanyList(Username, Password, MCUserID, dsQA, "QuoteAdditions")
    End Function

    ''' <summary>
    ''' Adds the added rows (QuoteAdditionID, PropertyID) of an extra's property list and removes the
    ''' deleted ones. "" when saved.
    ''' </summary>
    Public Function QASaveSelectedProperties(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSelectedProperties As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsSelectedProperties Is Nothing OrElse dsSelectedProperties.Tables.Count = 0 Then Return ""
            Dim Selected As DataTable = Store.Table("QuoteAdditionProperties")
            Dim Properties As List(Of DataRow) = Store.PropertiesOf(MCUserID)
            Dim NextID As Integer = Store.NewID(Selected)
            For Each R As DataRow In dsSelectedProperties.Tables(0).Rows
                Select Case R.RowState
                    Case DataRowState.Added
                        Dim QA_ID As Integer = CInt(R("QuoteAdditionID"))
                        Dim PropertyID As Integer = CInt(R("PropertyID"))
                        If QuoteAdditionOf(MCUserID, QA_ID) Is Nothing Then Return "There is no item with ID " & QA_ID
                        If Not Properties.Any(Function(P) CInt(P("ID")) = PropertyID) Then Return "There is no property with ID " & PropertyID
                        If Selected.Rows.Cast(Of DataRow).Any(Function(A) A.RowState <> DataRowState.Deleted AndAlso CInt(A("QuoteAdditionID")) = QA_ID AndAlso CInt(A("PropertyID")) = PropertyID) Then Continue For
                        Selected.Rows.Add(NextID, QA_ID, PropertyID)
                        NextID += 1
                    Case DataRowState.Deleted
                        Dim ID As Integer = CInt(R("ID", DataRowVersion.Original))
                        Dim A As DataRow = Selected.Rows.Cast(Of DataRow).FirstOrDefault(Function(X) X.RowState <> DataRowState.Deleted AndAlso CInt(X("ID")) = ID)
                        If A IsNot Nothing AndAlso QuoteAdditionOf(MCUserID, CInt(A("QuoteAdditionID"))) IsNot Nothing Then A.Delete()
                End Select
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class
