' Stands in for the Cylavio web service: the operations of the Bookings job area (the Bookings
' Manager panel, its Add Booking form and the Total Booking Summary dialog).

Partial Public Class CylavioService

#Region "Bookings"

    ''' <summary>
    ''' The company's email templates of a category (TemplateRowID > 0: only that one), by name;
    ''' NameListOnly leaves out the subject and text (EmailTemplates: ID, TemplateName, Subject,
    ''' Template, Default); category 0 gives all of them (AllEmailTemplates).
    ''' </summary>
    Public Function GetEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal NameListOnly As Boolean, ByVal TemplateCategory As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If TemplateCategory = 0 Then Return AllEmailTemplates(UserID)
            Dim Result As DataTable = NewTable("EmailTemplates", If(NameListOnly, "ID:Int32 TemplateName Default:Boolean", "ID:Int32 TemplateName Subject Template Default:Boolean"))
            For Each R As DataRow In Store.Table("EmailTemplates").Rows.Cast(Of DataRow).OrderBy(Function(T) CStr(T("TemplateName")))
                If CInt(R("MCUserID")) <> UserID OrElse CInt(R("TemplateCategory")) <> TemplateCategory OrElse (TemplateRowID > 0 AndAlso CInt(R("ID")) <> TemplateRowID) Then Continue For
                If NameListOnly Then
                    Result.Rows.Add(R("ID"), R("TemplateName"), R("IsDefault"))
                Else
                    Result.Rows.Add(R("ID"), R("TemplateName"), R("Subject"), R("Template"), R("IsDefault"))
                End If
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's contacts filed as agents (category "Agent"), the referrers of its bookings.
    ''' </summary>
    Public Function GetContactsAgentsOnly(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Contacts", "ID:Int32 FileAs Company")
            For Each C As DataRow In Store.Table("Contacts").Rows
                If CInt(C("MCUserID")) = UserID AndAlso String.Equals(CStr(C("CategoryName")), "Agent", StringComparison.OrdinalIgnoreCase) Then
                    Result.Rows.Add(C("ID"), C("FileAs"), C("CompanyName"))
                End If
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The booking agents (accounts) that book the company's properties: the agents of its bookings
    ''' and its SuperSite agents (ID: the agent's account, Company, FileAs).
    ''' </summary>
    Public Function GetBookingAgentList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("BookingAgents", "ID:Int32 Company FileAs")
            For Each AgentID As Integer In Store.BookingsOf(MCUserID).Select(Function(X) CInt(X.Key("BookingAgentUserID"))).Where(Function(ID) ID > 0).Union(Store.Table("SuperSiteAgents").Rows.Cast(Of DataRow).Where(Function(A) CInt(A("MCUserID")) = MCUserID).Select(Function(A) CInt(A("AgentUserID"))))
                Dim Agent As DataRow = Store.UserByID(AgentID)
                If Agent IsNot Nothing Then Result.Rows.Add(AgentID, Agent("mcname"), (CStr(Agent("FirstName")) & " " & CStr(Agent("LastName"))).Trim)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The bookings of a property the account sees (PropertyID 0: of all of them; BookingID > 0:
    ''' only that one) that depart on or after FromDate, by arrival date, cancelled ones only when
    ''' asked for; quotes are not bookings. The Boolean columns come as -1 and 0, with what the
    ''' panel shows besides: the category code, the agent, the total with tax and extras, the amount
    ''' paid and still due, the nights and whether the company may edit the booking. OwnerUserID is
    ''' not used; BookingScheduleScreen gives the schedule's bookings.
    ''' </summary>
    Public Function GetBookings(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnCancelled As Boolean, ByVal BookingID As Integer, ByVal BookingScheduleScreen As Boolean, ByVal FromDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, LoggedOnUserID)
            If BookingScheduleScreen Then Return ScheduleBookings(LoggedOnUserID, FromDate)
            Dim Bookings As DataTable = Store.Table("Bookings")
            Dim Result As New DataTable("bookings")
            For Each C As DataColumn In Bookings.Columns
                Result.Columns.Add(C.ColumnName, If(C.DataType Is GetType(Boolean), GetType(Integer), C.DataType))
            Next
            For Each Name As String In {"MCPropertyName", "CategoryCode", "MCName", "FileAs", "StatusCode"}
                Result.Columns.Add(Name, GetType(String))
            Next
            Result.Columns.Add("TotalIncTax", GetType(Decimal))
            Result.Columns.Add("AmountPaid", GetType(Decimal))
            Result.Columns.Add("AmountDue", GetType(Decimal))
            Result.Columns.Add("Nights", GetType(Integer))
            Result.Columns.Add("CanMCEditBooking", GetType(Boolean))
            Result.Columns.Add("b2b", GetType(Integer))

            Dim Rows = Store.BookingsOf(LoggedOnUserID).Where(Function(X) (PropertyID = 0 OrElse CInt(X.Key("PropertyID")) = PropertyID) AndAlso
                                                                      (BookingID = 0 OrElse CInt(X.Key("ID")) = BookingID) AndAlso
                                                                      Not CBool(X.Key("IsQuote")) AndAlso (ReturnCancelled OrElse Not CBool(X.Key("Cancelled"))) AndAlso
                                                                      CDate(X.Key("DateTo")).Date >= FromDate.Date).OrderBy(Function(X) CDate(X.Key("DateFrom")))
            For Each X As KeyValuePair(Of DataRow, DataRow) In Rows
                Dim B As DataRow = X.Key
                Dim Row As DataRow = Result.NewRow
                For Each C As DataColumn In Bookings.Columns
                    Row(C.ColumnName) = If(C.DataType Is GetType(Boolean), If(CBool(B(C)), -1, 0), B(C))
                Next
                Row("MCPropertyName") = Store.NameOfProperty(X.Value)
                Dim Category As DataRow = Store.Table("BookingCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(B("BookingCategory")))
                Row("CategoryCode") = If(Category Is Nothing, "", CStr(Category("Code")))
                Dim Agent As DataRow = Store.UserByID(CInt(B("BookingAgentUserID")))
                Row("MCName") = If(Agent Is Nothing, "", CStr(Agent("mcname")))
                Dim Referrer As DataRow = Store.Table("Contacts").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(B("ReferrerContactID")))
                Row("FileAs") = If(Referrer Is Nothing, "", CStr(Referrer("FileAs")))
                Row("StatusCode") = If(CBool(B("Cancelled")), "X", If(CBool(B("Tentitive")), "T", ""))
                Row("TotalIncTax") = TotalIncTax(B)
                Row("AmountPaid") = Store.AmountPaid(CInt(B("ID")))
                Row("AmountDue") = CDec(Row("TotalIncTax")) - CDec(Row("AmountPaid"))
                Row("Nights") = (CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).Days
                Row("CanMCEditBooking") = CInt(B("BookingCategory")) <> 56
                ' A back-to-back booking: another booking of the property departs the day it arrives.
                Row("b2b") = If(Rows.Any(Function(O) O.Key IsNot B AndAlso CInt(O.Key("PropertyID")) = CInt(B("PropertyID")) AndAlso Not CBool(O.Key("Cancelled")) AndAlso
                                                  CDate(O.Key("DateTo")).Date = CDate(B("DateFrom")).Date), -1, 0)
                Result.Rows.Add(Row)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed bookings of a property the company sees: every column the stored booking
    ''' also has, except its ID and property. New dates must not overlap another booking.
    ''' </summary>
    Public Function SaveBookings(ByVal DS As DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Bookings As DataTable = Store.Table("Bookings")
            For Each R As DataRow In DS.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim B As DataRow = Store.BookingOf(MCUserID, CInt(R("ID")))
                If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID Then Return "Booking " & CStr(R("ID")) & " not found"
                If CDate(R("DateFrom")).Date <> CDate(B("DateFrom")).Date OrElse CDate(R("DateTo")).Date <> CDate(B("DateTo")).Date Then
                    If Not Store.DatesFree(PropertyID, CDate(R("DateFrom")), CDate(R("DateTo")), CInt(B("ID"))) Then Return "This booking overlaps an existing booking"
                End If
                For Each C As DataColumn In DS.Tables(0).Columns
                    If Not Bookings.Columns.Contains(C.ColumnName) OrElse String.Equals(C.ColumnName, "ID", StringComparison.OrdinalIgnoreCase) OrElse
                       String.Equals(C.ColumnName, "PropertyID", StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim Target As DataColumn = Bookings.Columns(C.ColumnName)
                    If IsDBNull(R(C)) Then
                        If Target.AllowDBNull AndAlso Target.DefaultValue Is DBNull.Value Then B(Target) = DBNull.Value
                    ElseIf Target.DataType Is GetType(Boolean) Then
                        B(Target) = CInt(R(C)) <> 0
                    Else
                        B(Target) = R(C)
                    End If
                Next
                Store.AuditBooking(MCUserID, StaffID, "Update", B)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Cancels a booking of the property the company sees (dated now; a CRS booking stays); its
    ''' pending security-deposit card payments are deleted. "" when done, else the reason.
    ''' OwnerUserID is not used.
    ''' </summary>
    Public Function CancelBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim B As DataRow = Store.BookingOf(MCUserID, BookingID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID Then Return "Booking " & BookingID & " not found"
            If CInt(B("BookingCategory")) = 56 Then Return "A CRS booking can not be cancelled"
            B("Cancelled") = True
            B("DateCancelled") = Date.Now
            Store.AuditBooking(MCUserID, StaffID, "Update", B)
            For Each P As DataRow In Store.Table("CCPayments").Rows.Cast(Of DataRow).Where(Function(C) CInt(C("BookingID")) = BookingID AndAlso CInt(C("PaymentType")) = 1 AndAlso CInt(C("Status")) = 0).ToList
                P.Delete()
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes a cancelled booking of a property the account sees with its party. "" when done,
    ''' else the reason.
    ''' </summary>
    Public Function DeleteBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = Store.BookingOf(UserID, BookingID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID Then Return "Booking " & BookingID & " not found"
            If Not CBool(B("Cancelled")) Then Return "You must cancel the booking before you can delete it"
            For Each M As DataRow In Store.Table("PartyMembers").Rows.Cast(Of DataRow).Where(Function(P) CInt(P("BookingID")) = BookingID).ToList
                M.Delete()
            Next
            Store.AuditBooking(UserID, 0, "Delete", B)
            B.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The guests in a booking's party (PartyMembers: ID, PropertyID, BookingID, OwnerUserID,
    ''' GuestName, GuestAge) of a booking the signed-in account sees; OwnerUserID is the property's
    ''' owner, not the signed-in account.
    ''' </summary>
    Public Function GetPartyMembers(ByVal Username As String, ByVal password As String, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.FindUser(Username, password)
            If User Is Nothing Then Throw New Exception("Username or password incorrect")
            Dim Result As DataTable = NewTable("PartyMembers", "ID:Int32 PropertyID:Int32 BookingID:Int32 OwnerUserID:Int32 GuestName GuestAge")
            If Store.BookingOf(CInt(User("ID")), BookingID) IsNot Nothing Then
                For Each M As DataRow In Store.Table("PartyMembers").Rows
                    If CInt(M("BookingID")) = BookingID Then Result.Rows.Add(M("ID"), M("PropertyID"), M("BookingID"), OwnerUserID, M("GuestName"), M("GuestAge"))
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds, changes and deletes the guests of bookings the signed-in account sees.
    ''' </summary>
    Public Function SavePartyMembers(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal dsPartyMembers As DataSet, ByVal PropertyID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.FindUser(Username, Password)
            If User Is Nothing Then Throw New Exception("Username or password incorrect")
            Dim Members As DataTable = Store.Table("PartyMembers")
            For Each R As DataRow In dsPartyMembers.Tables(0).Rows
                Dim Version As DataRowVersion = If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                Dim BookingID As Integer = CInt(R("BookingID", Version))
                If Store.BookingOf(CInt(User("ID")), BookingID) Is Nothing Then Return "Booking " & BookingID & " not found"
                Dim M As DataRow = Nothing
                If R.RowState = DataRowState.Added Then
                    M = Members.NewRow
                    M("ID") = Store.NewID(Members)
                    M("PropertyID") = PropertyID
                    M("BookingID") = BookingID
                    Members.Rows.Add(M)
                Else
                    Dim ID As Integer = CInt(R("ID", Version))
                    M = Members.Rows.Cast(Of DataRow).FirstOrDefault(Function(P) CInt(P("ID")) = ID AndAlso CInt(P("BookingID")) = BookingID)
                    If M Is Nothing Then Continue For
                    If R.RowState = DataRowState.Deleted Then
                        M.Delete()
                        Continue For
                    End If
                End If
                M("GuestName") = If(IsDBNull(R("GuestName")), "", R("GuestName"))
                M("GuestAge") = If(IsDBNull(R("GuestAge")), "", R("GuestAge"))
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Add booking"

    ''' <summary>
    ''' Whether a property is free from Arrive to Depart (another booking than IgnoreBookingID may
    ''' not overlap); if not, the nearest free stay of the same length up to Variance days earlier or
    ''' later. EnforceGapDays is not used.
    ''' </summary>
    Public Function CheckAvailability(ByVal VillaID As Integer, ByVal Arrive As Date, ByVal Depart As Date, ByVal Variance As Integer, ByVal IgnoreBookingID As Integer, ByVal EnforceGapDays As Boolean) As strucAvailabilityResult
        SyncLock Store.Lock
            Dim Result As New strucAvailabilityResult With {.Calendar = True}
            Result.ExactAvailability = Depart.Date > Arrive.Date AndAlso Store.DatesFree(VillaID, Arrive, Depart, IgnoreBookingID)
            If Result.ExactAvailability Then
                Result.Availability = True
                Result.ClosestAvailableArrive = Arrive
                Result.ClosestAvailableDepart = Depart
                Return Result
            End If
            For Shift As Integer = 1 To Variance
                For Each Days As Integer In {-Shift, Shift}
                    If Depart.Date > Arrive.Date AndAlso Store.DatesFree(VillaID, Arrive.AddDays(Days), Depart.AddDays(Days), IgnoreBookingID) Then
                        Result.Availability = True
                        Result.ClosestAvailableArrive = Arrive.AddDays(Days)
                        Result.ClosestAvailableDepart = Depart.AddDays(Days)
                        Return Result
                    End If
                Next
            Next
            Return Result
        End SyncLock
    End Function

    ''' <summary>
    ''' What the Add Booking calendars show for a property the account sees: its bookings (not
    ''' cancelled, no quotes) by arrival date when asked for (Bookings: ID, DateFrom, DateTo), its
    ''' rates with the days a stay may start and end (RateSet: DateFrom, DateTo, ArrivalDays,
    ''' DepartureDays), and with GetAOAInfo the company's AOA categories (AOACategories: ID,
    ''' Description) and the property's own. SSAgentUserID is not used.
    ''' </summary>
    Public Function GetDateBandInfoForAddBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SSAgentUserID As Integer, ByVal GetBookings As Boolean, ByVal GetAOAInfo As Boolean) As sAddBookingSettings
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Prop As DataRow = Store.PropertiesOf(UserID).FirstOrDefault(Function(P) CInt(P("ID")) = PropertyID)
            Dim Bookings As DataTable = NewTable("Bookings", "ID:Int32 DateFrom:DateTime DateTo:DateTime")
            Dim RateSet As DataTable = NewTable("RateSet", "DateFrom:DateTime DateTo:DateTime ArrivalDays:Int32 DepartureDays:Int32")
            Dim Categories As DataTable = NewTable("AOACategories", "ID:Int32 Description")
            Dim Result As New sAddBookingSettings
            If Prop IsNot Nothing Then
                If GetBookings Then
                    For Each B As DataRow In Store.Table("Bookings").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = PropertyID AndAlso Not CBool(R("Cancelled")) AndAlso
                                                                                                         Not CBool(R("IsQuote"))).OrderBy(Function(R) CDate(R("DateFrom")))
                        Bookings.Rows.Add(B("ID"), B("DateFrom"), B("DateTo"))
                    Next
                End If
                For Each R As DataRow In Store.Table("PropertyRates").Rows
                    If CInt(R("PropertyID")) = PropertyID Then RateSet.Rows.Add(R("DateFrom"), R("DateTo"), R("ArrivalDays"), R("DepartureDays"))
                Next
                If GetAOAInfo Then
                    Dim MCUserID As Integer = If(CInt(Prop("MCUserID")) > 0, CInt(Prop("MCUserID")), CInt(Prop("UserID")))
                    For Each C As DataRow In Store.Table("AOACategories").Rows
                        If CInt(C("MCUserID")) = MCUserID Then Categories.Rows.Add(C("ID"), C("Description"))
                    Next
                    Result.PropertyAOACategory = CInt(Prop("AOACategory"))
                End If
            End If
            Result.DS = Pack(Bookings, RateSet, Categories)
            Return Result
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a booking (CreateAsBooking) or a quote for a property the account sees and returns its
    ''' ID: -1 when a booking's dates are not free, 0 for dates that give no stay. A rent of 0 is
    ''' priced as a quote of the stay, with its other charges of 0 (an owner booking pays none;
    ''' a booking gets -3 when the stay prices at no rent); the guest list
    ''' becomes the party. An owner booking goes in the Owner Booking category, others in the
    ''' company's.
    ''' </summary>
    Public Function AddQuoteOrBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LastModifiedByStaffUserID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal GuestEmail As String, ByVal GuestTelephone As String, ByVal GuestAddress As String, ByVal GuestList() As strucGuestList, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Boolean, ByVal BaseRentalAmount As Decimal, ByVal BaseCleaningFeeAmount As Decimal, ByVal BasePoolHeatAmount As Decimal, ByVal BaseBookingFeeAmount As Decimal, ByVal OwnerBooking As Boolean, ByVal AddMandatoryExtras As Boolean, ByVal CreateAsBooking As Boolean, ByVal ForceGrandTotalToAmount As Decimal, ByVal CRSBookingID As Integer, ByVal OldStyleBookingAgentContactID As Integer, ByVal OnlineBooking As Boolean, ByVal dsOptionalExtras As DataSet, ByVal NetRentalRate As Decimal, ByVal FloorRate As Decimal, ByVal QuoteAsSuperSiteUserID As Integer, ByVal RateSetOverride As Integer, ByVal Comments As String, ByVal AgentBookingRef As String, ByVal OnlineBookingTotalCharge As Decimal, ByVal UserLBC As String, ByVal IncludeCreditCardCharge As Boolean, ByVal DiscountCode As String, ByVal Tentitive As Boolean, ByVal TentitiveExpireDate As Date, ByVal ForceCalcQuote As Boolean, ByVal AOACategory As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Prop As DataRow = Store.PropertiesOf(UserID).FirstOrDefault(Function(P) CInt(P("ID")) = PropertyID)
            If Prop Is Nothing OrElse dteDepart.Date <= dteArrive.Date Then Return 0
            If CreateAsBooking AndAlso Not Store.DatesFree(PropertyID, dteArrive, dteDepart, 0) Then Return -1

            If BaseRentalAmount = 0 AndAlso Not OwnerBooking Then
                Dim Q As StayQuote = QuoteStay(Prop, dteArrive, dteDepart, PoolHeat, RateSetOverride)
                If Q.Rent = 0 AndAlso CreateAsBooking Then Return -3
                BaseRentalAmount = Q.Rent
                If BaseCleaningFeeAmount = 0 Then BaseCleaningFeeAmount = Q.CleaningFee
                If BasePoolHeatAmount = 0 Then BasePoolHeatAmount = Q.PoolHeat
                If BaseBookingFeeAmount = 0 Then BaseBookingFeeAmount = Q.BookingFee
            End If

            Dim Bookings As DataTable = Store.Table("Bookings")
            Dim B As DataRow = Bookings.NewRow
            B("ID") = Store.NewID(Bookings)
            B("PropertyID") = PropertyID
            B("Name") = If(GuestName, "")
            B("Email") = If(GuestEmail, "")
            B("Telephone") = If(GuestTelephone, "")
            B("Address") = If(GuestAddress, "")
            B("DateFrom") = dteArrive.Date
            B("DateTo") = dteDepart.Date
            B("DateAdded") = Date.Now
            B("PoolHeat") = PoolHeat
            B("OwnerBooking") = OwnerBooking
            B("BookingCategory") = If(OwnerBooking, 12, 14)
            B("IsQuote") = Not CreateAsBooking
            B("BaseRentalAmount") = BaseRentalAmount
            B("BaseCleaningFeeAmount") = BaseCleaningFeeAmount
            B("BasePoolHeatAmount") = BasePoolHeatAmount
            B("BaseBookingFeeAmount") = BaseBookingFeeAmount
            B("NetRentalRate") = NetRentalRate
            B("TotalCharge") = BaseRentalAmount + BaseCleaningFeeAmount + BasePoolHeatAmount + BaseBookingFeeAmount
            B("MCCommissionPercent") = Prop("CommissionPercent")
            B("ReferrerContactID") = OldStyleBookingAgentContactID
            B("BookingAgentUserID") = QuoteAsSuperSiteUserID
            B("Comments") = If(Comments, "")
            B("AgentBookingRef") = If(AgentBookingRef, "")
            B("LBC") = If(UserLBC, "")
            B("Tentitive") = Tentitive
            If Tentitive Then B("TentitiveExpireDate") = TentitiveExpireDate.Date
            B("AOACategory") = AOACategory
            Bookings.Rows.Add(B)

            Dim Members As DataTable = Store.Table("PartyMembers")
            For Each Guest As strucGuestList In If(GuestList, New strucGuestList() {})
                Members.Rows.Add(Store.NewID(Members), PropertyID, B("ID"), If(Guest.GuestName, ""), If(Guest.GuestAge, ""))
            Next
            SetUpNewBooking(B, AddMandatoryExtras)
            If CreateAsBooking Then Store.AuditBooking(UserID, LastModifiedByStaffUserID, "Insert", B)
            Store.Save()
            Return CInt(B("ID"))
        End SyncLock
    End Function

#End Region

#Region "Total booking summary"

    ''' <summary>
    ''' A booking or quote of a property the account sees with its charges, the taxes of the
    ''' property's tax region (Tax1 sales, Tax2 tourist, Tax3 other tax; charged on every charge),
    ''' whether its category is tax exempt (TaxExempt: its charges and extras untaxed), its extras
    ''' (Extras) and what the guest has paid. BookingID 0 in the result when there is no such
    ''' booking.
    ''' </summary>
    Public Function GetBookingRateDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As sBookingRateDetails
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As New sBookingRateDetails With {.TaxLabels = New sTaxNames With {.Tax1 = "", .Tax2 = "", .Tax3 = ""}}
            Dim B As DataRow = Store.BookingOf(UserID, BookingID)
            If B Is Nothing Then Return Result
            Dim Prop As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).First(Function(P) CInt(P("ID")) = CInt(B("PropertyID")))
            Dim MCUserID As Integer = If(CInt(Prop("MCUserID")) > 0, CInt(Prop("MCUserID")), CInt(Prop("UserID")))
            Dim Currency As strucCurrency = GetCurrencies(CInt(Prop("ID")), UserID)
            Dim Category As DataRow = Store.Table("BookingCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(B("BookingCategory")))

            With Result
                .BookingID = BookingID
                .PropertyID = CInt(Prop("ID"))
                .PropertyName = Store.NameOfProperty(Prop)
                .MCUserID = MCUserID
                .OwnerUserID = CInt(Prop("UserID"))
                .Bedrooms = CInt(Prop("Bedrooms"))
                .Sleeps = CInt(Prop("Sleeps"))
                .GuestName = CStr(B("Name"))
                .GuestAddress = CStr(B("Address"))
                .GuestEmail = CStr(B("Email"))
                .GuestTelephone = CStr(B("Telephone"))
                .NumGuests = CInt(B("NumAdults")) + CInt(B("NumChildren"))
                .BookingComments = CStr(B("Comments"))
                .AgentBookingRef = CStr(B("AgentBookingRef"))
                .LBC = CStr(B("LBC"))
                .Cancelled = CBool(B("Cancelled"))
                .BookingType = If(CInt(B("BookingAgentUserID")) > 0, eBookingType.AgentBooking, eBookingType.NativeBooking)
                .BookingAgentUserID = CInt(B("BookingAgentUserID"))
                .OwnerBooking = CBool(B("OwnerBooking"))
                .BookingCategoryID = CInt(B("BookingCategory"))
                .BookingCategoryCode = If(Category Is Nothing, "", CStr(Category("Code")))
                .BookingCategoryDescription = If(Category Is Nothing, "", CStr(Category("Description")))
                .TaxExempt = IsTaxExempt(B)
                .dtDateFrom = CDate(B("DateFrom"))
                .dtDateTo = CDate(B("DateTo"))
                .DateFrom = Format(.dtDateFrom, "dd MMM yyyy")
                .DateTo = Format(.dtDateTo, "dd MMM yyyy")
                .Nights = CInt((.dtDateTo.Date - .dtDateFrom.Date).TotalDays)
                .EarlyCheckin = CBool(B("EarlyCheckin"))
                .LateCheckout = CBool(B("LateCheckout"))
                .ArrivalInfo = CStr(B("ArrivalInfo"))
                .DepartureInfo = CStr(B("DepartureInfo"))
                .ArrivalTime = CStr(B("ArrivalTime"))
                .DepartureTime = CStr(B("DepartureTime"))
                ' Appointment type 6 is a quote.
                .AppointmentType = If(CBool(B("IsQuote")), 6, 1)
                .MCCommissionPercent = CDec(B("MCCommissionPercent"))
                .UseCalculatedMCCommission = CBool(B("UseCalculatedMCCommission"))
                .MCCommission = CDec(B("MCCommission"))
                .BaseRentalAmount = CDec(B("BaseRentalAmount"))
                .BaseCleaningFeeAmount = CDec(B("BaseCleaningFeeAmount"))
                .BaseBookingFeeAmount = CDec(B("BaseBookingFeeAmount"))
                .BasePoolHeatAmount = CDec(B("BasePoolHeatAmount"))
                .PoolHeat = CBool(B("PoolHeat"))
                .Tentitive = CBool(B("Tentitive"))
                .TentitiveExpireDate = DateOf(B("TentitiveExpireDate"))
                .BalanceDueDate = DateOf(B("BalanceDueDate"))
                .AOACategory = CInt(B("AOACategory"))
                .CurrencyCode = Currency.C1Code
                .CurrencySymbol = Currency.C1Symbol
                .CurrencyName = Currency.C1Name
                .CanMCEditBooking = .BookingCategoryID <> 56
                .DatesAvailable = Store.DatesFree(.PropertyID, .dtDateFrom, .dtDateTo, BookingID)
                ' The property's and the company's details the arrival information shows.
                .WebPropertyName = CStr(Prop("PropertyName"))
                .PropertyAddress = GetPropertyAddress(Username, Password, CStr(UserID), .PropertyID, True)
                .PropertyTelephone = CStr(Prop("Telephone"))
                .PropertyArrivalDepartureDetails = CStr(Prop("ArrivalDepartureDetails"))
                .GC = CStr(Prop("GC")) : .AC = CStr(Prop("AC")) : .WiFiName = CStr(Prop("WiFiName")) : .WiFiCode = CStr(Prop("WiFiCode"))
                .XCO = CDec(Prop("xco")) : .YCO = CDec(Prop("yco"))
                ' The company details' e-mail and telephone, else the account's own.
                Dim MC As DataRow = Store.UserByID(MCUserID)
                .MCContactDetails = New strucMCContactDetails With {
                    .CompanyName = CStr(MC("mcname")), .FirstName = CStr(MC("FirstName")), .LastName = CStr(MC("LastName")),
                    .FullName = (CStr(MC("FirstName")) & " " & CStr(MC("LastName"))).Trim,
                    .Telephone = If(CStr(MC("MCTelephone")) <> "", CStr(MC("MCTelephone")), CStr(MC("Telephone"))),
                    .EmailAddress = If(CStr(MC("MCEmail")) <> "", CStr(MC("MCEmail")), CStr(MC("Email")))}

                Dim Region As DataRow = Store.Table("TaxRegions").Rows.Cast(Of DataRow).FirstOrDefault(Function(T) CInt(T("MCUserID")) = MCUserID AndAlso CStr(T("Location")) = CStr(Prop("Location")))
                If Region IsNot Nothing Then
                    .Tax1Percent = CDec(Region("SalesTaxRate"))
                    .Tax2Percent = CDec(Region("TouristTaxRate"))
                    .Tax3Percent = CDec(Region("OtherTaxRate"))
                    .TaxLabels.Tax1 = If(.Tax1Percent <> 0, "Sales Tax", "")
                    .TaxLabels.Tax2 = If(.Tax2Percent <> 0, "Tourist Tax", "")
                    .TaxLabels.Tax3 = If(.Tax3Percent <> 0, "Other Tax", "")
                End If
                .TotalTaxPercent = .Tax1Percent + .Tax2Percent + .Tax3Percent
                .ChargeTax1OnRental = True : .ChargeTax2OnRental = True : .ChargeTax3OnRental = True
                .ChargeTax1OnCleanFee = True : .ChargeTax2OnCleanFee = True : .ChargeTax3OnCleanFee = True
                .ChargeTax1OnBookingFee = True : .ChargeTax2OnBookingFee = True : .ChargeTax3OnBookingFee = True
                .ChargeTax1OnPoolHeat = True : .ChargeTax2OnPoolHeat = True : .ChargeTax3OnPoolHeat = True
                ApplyTaxSettings(Result, B, Prop)

                Dim Rates As DataTable = NewTable("BookingRateDetails", "ID:Int32 PropertyID:Int32 DateFrom:DateTime DateTo:DateTime BaseRentalAmount:Decimal BaseCleaningFeeAmount:Decimal " &
                                                                    "BaseBookingFeeAmount:Decimal BasePoolHeatAmount:Decimal PoolHeat:Boolean AOACategory:Int32 UseCalculatedMCCommission:Boolean " &
                                                                    "PaymentMethod:Int32 MCCommission:Decimal MCCommissionPercent:Decimal NetRentalRate:Decimal")
                Rates.Rows.Add(BookingID, .PropertyID, B("DateFrom"), B("DateTo"), .BaseRentalAmount, .BaseCleaningFeeAmount, .BaseBookingFeeAmount, .BasePoolHeatAmount,
                               .PoolHeat, .AOACategory, .UseCalculatedMCCommission, B("PaymentMethod"), .MCCommission, .MCCommissionPercent, B("NetRentalRate"))
                .dsBookingRateDetails = Pack(Rates)

                Dim Extras As DataTable = NewTable("Extras", "ID:Int32 BookingID:Int32 ItemDescription Qty:Int32 TotalPrice:Decimal Tax1:Decimal Tax2:Decimal Tax3:Decimal TotalIncTax:Decimal")
                For Each E As DataRow In Store.Table("BookingExtras").Rows
                    If CInt(E("BookingID")) <> BookingID Then Continue For
                    Dim Price As Decimal = CDec(E("TotalPrice"))
                    Dim T1 As Decimal = TaxOf(.Tax1Percent, Price), T2 As Decimal = TaxOf(.Tax2Percent, Price), T3 As Decimal = TaxOf(.Tax3Percent, Price)
                    Extras.Rows.Add(E("ID"), BookingID, E("ItemDescription"), E("Qty"), Price, T1, T2, T3, Price + T1 + T2 + T3)
                    .ExtrasTotalExcludingTax += Price
                    .ExtrasTotalIncludingTax += Price + T1 + T2 + T3
                Next
                .dsExtras = Pack(WithBookedExtraColumns(Extras, Result))

                Dim Charges As Decimal = .BaseRentalAmount + .BaseCleaningFeeAmount + .BaseBookingFeeAmount + .BasePoolHeatAmount
                .GrandTotalTax1Amount = TaxOf(.Tax1Percent, .BaseRentalAmount) + TaxOf(.Tax1Percent, .BaseCleaningFeeAmount) + TaxOf(.Tax1Percent, .BaseBookingFeeAmount) + TaxOf(.Tax1Percent, .BasePoolHeatAmount)
                .GrandTotalTax2Amount = TaxOf(.Tax2Percent, .BaseRentalAmount) + TaxOf(.Tax2Percent, .BaseCleaningFeeAmount) + TaxOf(.Tax2Percent, .BaseBookingFeeAmount) + TaxOf(.Tax2Percent, .BasePoolHeatAmount)
                .GrandTotalTax3Amount = TaxOf(.Tax3Percent, .BaseRentalAmount) + TaxOf(.Tax3Percent, .BaseCleaningFeeAmount) + TaxOf(.Tax3Percent, .BaseBookingFeeAmount) + TaxOf(.Tax3Percent, .BasePoolHeatAmount)
                For Each E As DataRow In Extras.Rows
                    .GrandTotalTax1Amount += CDec(E("Tax1")) : .GrandTotalTax2Amount += CDec(E("Tax2")) : .GrandTotalTax3Amount += CDec(E("Tax3"))
                Next
                .GrandTotalExcludingTax = Charges + .ExtrasTotalExcludingTax
                .GrandTotalTaxAmount = .GrandTotalTax1Amount + .GrandTotalTax2Amount + .GrandTotalTax3Amount
                .GrandTotalIncludingTax = .GrandTotalExcludingTax + .GrandTotalTaxAmount
                .TotalPaymentReceived = Store.AmountPaid(BookingID)
                .BalanceDue = .GrandTotalIncludingTax - .TotalPaymentReceived
            End With
            Return Result
        End SyncLock
    End Function

    Private Shared Function TaxOf(ByVal Percent As Decimal, ByVal Amount As Decimal) As Decimal
        Return Math.Round(Percent / 100 * Amount, 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Saves the summary's changed charges of a booking the account sees (base amounts, pool heat,
    ''' commission, payment method, AOA category); the booking's total charge follows them.
    ''' </summary>
    Public Function SaveBookingBaseRates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = Store.BookingOf(UserID, BookingID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID Then Return "Booking " & BookingID & " not found"
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                For Each Name As String In {"BaseRentalAmount", "BaseCleaningFeeAmount", "BaseBookingFeeAmount", "BasePoolHeatAmount", "PoolHeat", "AOACategory",
                                            "UseCalculatedMCCommission", "PaymentMethod", "MCCommission", "MCCommissionPercent", "NetRentalRate"}
                    If ds.Tables(0).Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then B(Name) = R(Name)
                Next
            Next
            B("TotalCharge") = CDec(B("BaseRentalAmount")) + CDec(B("BaseCleaningFeeAmount")) + CDec(B("BaseBookingFeeAmount")) + CDec(B("BasePoolHeatAmount"))
            Store.AuditBooking(UserID, StaffID, "Update", B)
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Guest payments"

    ''' <summary>
    ''' A booking's guest payments (GuestPayments: ID, BookingID, PaymentDate, Description,
    ''' Currency1Amount, Type 0 payment / 1 security deposit, PaymentMethod), its balance due date
    ''' (BalanceDue) and the lookups CCPaymentTypes and PaymentMethods.
    ''' </summary>
    Public Function GetGuestPaymentsAndBalanceDateInfo(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal IncludeSecurityDeposits As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = Store.BookingOf(UserID, BookingID)
            Dim Payments As DataTable = NewTable("GuestPayments", "ID:Int32 BookingID:Int32 PaymentDate:DateTime Description Currency1Amount:Decimal Type:Int32 PaymentMethod:Int32")
            Dim Due As DataTable = NewTable("BalanceDue", "ID:Int32 BalanceDueDate:DateTime SendAutoBalanceDueReminder:Boolean AutoReminderSentDate:DateTime")
            If B IsNot Nothing Then
                For Each G As DataRow In Store.Table("GuestPayments").Rows
                    If CInt(G("BookingID")) <> BookingID OrElse (Not IncludeSecurityDeposits AndAlso CInt(G("PaymentType")) = 1) Then Continue For
                    Payments.Rows.Add(G("ID"), BookingID, G("PaymentReceivedDate"), G("Description"), G("C1Amount"), G("PaymentType"), G("GuestPaymentMethod"))
                Next
                Due.Rows.Add(BookingID, B("BalanceDueDate"), False, DBNull.Value)
            End If
            Dim Types As DataTable = NewTable("CCPaymentTypes", "ID:Int32 Type")
            Types.Rows.Add(0, "Rental Payment")
            Types.Rows.Add(1, "Security Deposit")
            Dim Methods As DataTable = NewTable("PaymentMethods", "ID:Int32 PaymentMethod:String")
            For Each Method As eGuestPaymentMethod In [Enum].GetValues(GetType(eGuestPaymentMethod))
                Methods.Rows.Add(CInt(Method), Method.ToString)
            Next
            Return Pack(Payments, Due, Types, Methods)
        End SyncLock
    End Function

    ''' <summary>
    ''' Records a guest payment on a booking of the property and returns its ID (0 when the company
    ''' does not see the booking).
    ''' </summary>
    Public Function AddGuestPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal C1Amount As Decimal, ByVal PaymentReceivedDate As Date, ByVal Description As String, ByVal PaymentMethod As eGuestPaymentMethod, ByVal PaymentType As ePaymentType) As Integer
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim B As DataRow = Store.BookingOf(MCUserID, BookingID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID Then Return 0
            Dim Payments As DataTable = Store.Table("GuestPayments")
            Dim G As DataRow = Payments.NewRow
            G("ID") = Store.NewID(Payments)
            G("PropertyID") = PropertyID
            G("BookingID") = BookingID
            G("PaymentReceivedDate") = PaymentReceivedDate.Date
            G("Description") = If(Description, "")
            G("C1Amount") = C1Amount
            G("PaymentType") = CInt(PaymentType)
            G("GuestPaymentMethod") = CInt(PaymentMethod)
            G("PaymentMethod") = PaymentMethod.ToString
            Payments.Rows.Add(G)
            Store.Save()
            Return CInt(G("ID"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed guest payments of a booking (date, description, amount, type, method) and
    ''' its balance due date.
    ''' </summary>
    Public Function SaveGuestPayments(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim B As DataRow = Store.BookingOf(UserID, BookingID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID Then Return "Booking " & BookingID & " not found"
            If ds.Tables.Contains("GuestPayments") Then
                For Each R As DataRow In ds.Tables("GuestPayments").Rows
                    If R.RowState <> DataRowState.Modified Then Continue For
                    Dim G As DataRow = Store.Table("GuestPayments").Rows.Cast(Of DataRow).FirstOrDefault(Function(P) CInt(P("ID")) = CInt(R("ID")) AndAlso CInt(P("BookingID")) = BookingID)
                    If G Is Nothing Then Return "Payment " & CStr(R("ID")) & " not found"
                    If Not IsDBNull(R("PaymentDate")) Then G("PaymentReceivedDate") = R("PaymentDate")
                    G("Description") = If(IsDBNull(R("Description")), "", R("Description"))
                    If Not IsDBNull(R("Currency1Amount")) Then G("C1Amount") = R("Currency1Amount")
                    If Not IsDBNull(R("Type")) Then G("PaymentType") = R("Type")
                    If Not IsDBNull(R("PaymentMethod")) Then
                        G("GuestPaymentMethod") = R("PaymentMethod")
                        G("PaymentMethod") = CType(CInt(R("PaymentMethod")), eGuestPaymentMethod).ToString
                    End If
                Next
            End If
            If ds.Tables.Contains("BalanceDue") Then
                For Each R As DataRow In ds.Tables("BalanceDue").Rows
                    If R.RowState = DataRowState.Modified Then B("BalanceDueDate") = R("BalanceDueDate")
                Next
            End If
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class
