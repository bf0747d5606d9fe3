' Stands in for the Cylavio web service: the operations of the bookings schedule, the bookings list
' and the dashboard (001's PanelBookingsSchedule, panelBookingsList and panelDashBoard).

Partial Public Class CylavioService

#Region "Bookings schedule"

    ''' <summary>
    ''' The schedules the account may view (table MCs: MCUserID, MCName): its own first, then those
    ''' of the companies that let it see theirs.
    ''' </summary>
    Public Function GetMCBookingScheduleAccess(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("MCs", "MCUserID:Int32 MCName")
            Result.Rows.Add(UserID, CStr(User("mcname")))
            For Each A As DataRow In Store.Table("MCScheduleAccess").Rows
                If CInt(A("AuthorisedUserID")) <> UserID Then Continue For
                Dim MC As DataRow = Store.UserByID(CInt(A("MCUserID")))
                If MC IsNot Nothing Then Result.Rows.Add(MC("ID"), MC("mcname"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The schedule's resources: the properties the company sees, each with its bedrooms,
    ''' community, supplier flag and AOA category with that category's rank.
    ''' </summary>
    Public Function GetMCAndSupplierPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return Pack(ScheduleProperties(UserID))
        End SyncLock
    End Function

    ''' <summary>
    ''' The resources of another company's schedule, when that company lets the account see it.
    ''' </summary>
    Public Function GetAuthorisedMCsPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            CheckScheduleAccess(UserID, MCUserIDtoFetch)
            Return Pack(ScheduleProperties(MCUserIDtoFetch))
        End SyncLock
    End Function

    ''' <summary>
    ''' The bookings of another company's schedule, when that company lets the account see it.
    ''' </summary>
    Public Function GetAuthorisedMCsBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            CheckScheduleAccess(UserID, MCUserIDtoFetch)
            Return ScheduleBookings(MCUserIDtoFetch, Date.Today)
        End SyncLock
    End Function

    ''' <summary>
    ''' The description of a company's AOA category; "" for none.
    ''' </summary>
    Public Function GetAOADesciptionFromID(ByVal MCUserID As Integer, ByVal CategoryID As Integer) As String
        SyncLock Store.Lock
            Dim C As DataRow = Store.AOACategoryOf(MCUserID, CategoryID)
            Return If(C Is Nothing, "", CStr(C("Description")))
        End SyncLock
    End Function

    ''' <summary>
    ''' Moves a booking of one of the company's properties to another of them and to the dates
    ''' given. "" when moved; otherwise what stops it: a cancelled booking, a supplier property, or
    ''' another booking in the way (an AOA property takes overlapping bookings, and so does a cut
    ''' AOA booking being pasted).
    ''' </summary>
    Public Function MoveBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal OldPropertyID As Integer, ByVal NewPropertyID As Integer, ByVal BookingID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal StaffID As Integer, ByVal CuttingAOABooking As Boolean) As String
        SyncLock Store.Lock
            Dim MCUserID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim B As DataRow = Store.Table("Bookings").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = BookingID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> OldPropertyID OrElse Not Properties.ContainsKey(OldPropertyID) Then Return "There is no booking " & BookingID & " on property " & OldPropertyID
            If Not Properties.ContainsKey(NewPropertyID) Then Return "There is no property with ID " & NewPropertyID
            If CBool(B("Cancelled")) Then Return "This booking has been cancelled."
            If CBool(Properties(NewPropertyID)("SupplierProperty")) Then Return "Bookings can not be moved to a supplier property."
            If DepartureDate.Date <= ArrivalDate.Date Then Return "Departure date must be later than Arrival Date"
            If Not CuttingAOABooking AndAlso Not CBool(Properties(NewPropertyID)("AOAProperty")) AndAlso Not Store.DatesFree(NewPropertyID, ArrivalDate, DepartureDate, BookingID) Then
                Return "The property " & Store.NameOfProperty(Properties(NewPropertyID)) & " already has a booking on these dates."
            End If
            B("PropertyID") = NewPropertyID
            B("DateFrom") = ArrivalDate.Date
            B("DateTo") = DepartureDate.Date
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Sub CheckScheduleAccess(ByVal UserID As Integer, ByVal MCUserID As Integer)
        If MCUserID <> UserID AndAlso Not Store.Table("MCScheduleAccess").Rows.Cast(Of DataRow).Any(Function(A) CInt(A("MCUserID")) = MCUserID AndAlso CInt(A("AuthorisedUserID")) = UserID) Then
            Throw New Exception("You are not authorised to view this schedule.")
        End If
    End Sub

    Private Function ScheduleProperties(ByVal MCUserID As Integer) As DataTable
        Dim Result As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName Bedrooms Community SupplierProperty AOAProperty AOACategory:Int32 AOARank:Int32")
        For Each P As DataRow In Store.PropertiesOf(MCUserID)
            Dim Category As DataRow = Store.AOACategoryOf(MCUserID, CInt(P("AOACategory")))
            Result.Rows.Add(P("ID"), Store.NameOfProperty(P), P("Bedrooms"), Store.LookupName("Communities", "Community", CInt(P("CommunityID"))),
                            P("SupplierProperty"), P("AOAProperty"), P("AOACategory"), If(Category Is Nothing, 0, Category("Rank")))
        Next
        Return Result
    End Function

    ''' <summary>
    ''' The schedule's appointments: the company's bookings that are not cancelled and depart from
    ''' FromDate on (VillaID the property, Name the guest), with their category's code; and the
    ''' company's AOA categories (table AOACategories: ID, Description, Rank).
    ''' </summary>
    Private Function ScheduleBookings(ByVal MCUserID As Integer, ByVal FromDate As Date) As DataSet
        Dim Result As DataTable = NewTable("Bookings", "ID:Int32 VillaID:Int32 DateFrom:DateTime DateTo:DateTime Name Description AllDay:Boolean Type:Int32 RecurrenceInfo ReminderInfo " &
                                                       "PoolHeat OwnerBooking BookingCategory AOACategory AOARank:Int32 AllowMoveOnBookingScheduler:Boolean Code")
        For Each X As KeyValuePair(Of DataRow, DataRow) In Store.RealBookingsOf(MCUserID)
            Dim B As DataRow = X.Key
            If CBool(B("Cancelled")) OrElse CDate(B("DateTo")).Date < FromDate.Date Then Continue For
            Dim Category As DataRow = Store.AOACategoryOf(MCUserID, CInt(B("AOACategory")))
            Dim BookingCategory As DataRow = Store.BookingCategoryOf(CInt(B("BookingCategory")))
            Result.Rows.Add(B("ID"), B("PropertyID"), B("DateFrom"), B("DateTo"), B("Name"), B("Comments"), True, 0, "", "",
                            B("PoolHeat"), B("OwnerBooking"), B("BookingCategory"), B("AOACategory"), If(Category Is Nothing, 0, Category("Rank")),
                            BookingCategory Is Nothing OrElse CBool(BookingCategory("AllowMoveOnBookingScheduler")), If(BookingCategory Is Nothing, "", BookingCategory("Code")))
        Next
        Dim Categories As DataTable = NewTable("AOACategories", "ID:Int32 Description Rank:Int32")
        For Each C As DataRow In Store.Table("AOACategories").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = MCUserID).OrderBy(Function(R) CInt(R("Rank")))
            Categories.Rows.Add(C("ID"), C("Description"), C("Rank"))
        Next
        Return Pack(Result, Categories)
    End Function

#End Region

#Region "Bookings list"

    ''' <summary>
    ''' The company's bookings (table Bookings) whose stay (SearchOnDate 0), booking date (1) or
    ''' cancellation date (2) falls from StartDate to EndDate; BookingID > 0 picks that booking
    ''' alone. SearchString must be in the guest's name, the property's name, the comments or the
    ''' references. Cancelled bookings only with IncludeCancelled; the money columns (each charge
    ''' before tax, its tax and with tax, as TaxedCharges gives them, their totals and the due
    ''' from the total with tax) only with IncludeFinancials. NextBookingArriveDate is the arrival
    ''' of the property's next booking, BackToBack (-1) when that arrives on the day this one departs.
    ''' </summary>
    Public Function GetMCAllBookings(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal BookingID As Integer, ByVal SearchString As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal WebVersion As Boolean, ByVal SearchOnDate As Integer, ByVal IncludeFinancials As Boolean, ByVal IncludeCancelled As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, MCUserID)
            Dim Money As String = "MCCommission RentalExTax TaxOnRental RentalIncTax CleaningFeeExTax TaxOnCleaningFee CleaningFeeIncTax BookingFeeExTax TaxOnBookingFee BookingFeeIncTax " &
                                  "PoolHeatExTax TaxOnPoolHeat PoolHeatIncTax ExtrasExTax TaxOnExtras ExtrasIncTax TotalExTax TotalTax TotalIncTax AmountReceived AmountDue"
            Dim Result As DataTable = NewTable("Bookings", "ID:Int32 PropertyID:Int32 MCUserID:Int32 MCPropertyName Name DateFrom:DateTime DateTo:DateTime NumNights:Int32 DateAdded BookingType " &
                                                           "BookingCategory Tentitive TentitiveExpireDate Cancelled DateCancelled PoolHeat:Int32 BackToBack:Int32 NextBookingArriveDate:DateTime " &
                                                           "Agent SupersiteAgent IsSupersiteAgentBooking:Boolean CanAgentSeeMCAndPropertyDetails:Boolean AgentBookingRef ImportedBookingRef " &
                                                           "BookingRequirements Comments Address1 PaidByTO TaxReportDate BalanceDueDate " & String.Join(" ", Money.Split(" "c).Select(Function(N) N & ":Decimal")))
            Dim Bookings As List(Of KeyValuePair(Of DataRow, DataRow)) = Store.RealBookingsOf(MCUserID)
            Dim Search As String = If(SearchString, "").Trim.ToLowerInvariant
            For Each X As KeyValuePair(Of DataRow, DataRow) In Bookings
                Dim B As DataRow = X.Key
                If BookingID > 0 AndAlso CInt(B("ID")) <> BookingID Then Continue For
                If CBool(B("Cancelled")) AndAlso Not IncludeCancelled Then Continue For
                If BookingID <= 0 Then
                    Select Case SearchOnDate
                        Case 1
                            If Not InRange(B("DateAdded"), StartDate, EndDate) Then Continue For
                        Case 2
                            If Not InRange(B("DateCancelled"), StartDate, EndDate) Then Continue For
                        Case Else
                            If CDate(B("DateFrom")).Date > EndDate.Date OrElse CDate(B("DateTo")).Date < StartDate.Date Then Continue For
                    End Select
                End If
                If Search <> "" AndAlso Not {CStr(B("Name")), Store.NameOfProperty(X.Value), CStr(B("Comments")), CStr(B("AgentBookingRef")), CStr(B("ImportedBookingRef"))}.Any(Function(S) S.ToLowerInvariant.Contains(Search)) Then Continue For

                Dim Departs As Date = CDate(B("DateTo")).Date
                Dim NextBooking As DataRow = Bookings.Select(Function(Y) Y.Key).Where(Function(N) CInt(N("PropertyID")) = CInt(B("PropertyID")) AndAlso Not CBool(N("Cancelled")) AndAlso CDate(N("DateFrom")).Date >= Departs).
                                                 OrderBy(Function(N) CDate(N("DateFrom"))).FirstOrDefault
                Dim Row As DataRow = Result.NewRow
                Row("ID") = B("ID")
                Row("PropertyID") = B("PropertyID")
                Row("MCUserID") = MCUserID
                Row("MCPropertyName") = Store.NameOfProperty(X.Value)
                Row("Address1") = X.Value("PropertyAddress1")
                Row("NumNights") = (Departs - CDate(B("DateFrom")).Date).Days
                Row("PoolHeat") = If(CBool(B("PoolHeat")), -1, 0)
                Row("BackToBack") = If(NextBooking IsNot Nothing AndAlso CDate(NextBooking("DateFrom")).Date = Departs, -1, 0)
                If NextBooking IsNot Nothing Then Row("NextBookingArriveDate") = NextBooking("DateFrom")
                Row("Agent") = B("AgentName")
                Row("IsSupersiteAgentBooking") = False
                Row("CanAgentSeeMCAndPropertyDetails") = False
                For Each Name As String In {"Name", "DateFrom", "DateTo", "DateAdded", "BookingType", "BookingCategory", "Tentitive", "TentitiveExpireDate", "Cancelled", "DateCancelled",
                                            "AgentBookingRef", "ImportedBookingRef", "BookingRequirements", "Comments", "PaidByTO", "TaxReportDate", "BalanceDueDate"}
                    Row(Name) = B(Name)
                Next
                If IncludeFinancials Then
                    Dim Paid As Decimal = Store.AmountPaid(CInt(B("ID")))
                    Dim Charges As Dictionary(Of String, Decimal()) = TaxedCharges(B)
                    For Each C As KeyValuePair(Of String, Decimal()) In Charges
                        Row(C.Key & "ExTax") = C.Value(0)
                        Row("TaxOn" & C.Key) = C.Value(1)
                        Row(C.Key & "IncTax") = C.Value(0) + C.Value(1)
                    Next
                    Row("TotalExTax") = Charges.Values.Sum(Function(C) C(0))
                    Row("TotalTax") = Charges.Values.Sum(Function(C) C(1))
                    Row("TotalIncTax") = CDec(Row("TotalExTax")) + CDec(Row("TotalTax"))
                    Row("MCCommission") = Math.Round(CDec(B("BaseRentalAmount")) * CDec(X.Value("CommissionPercent")) / 100D, 2)
                    Row("AmountReceived") = Paid
                    Row("AmountDue") = CDec(Row("TotalIncTax")) - Paid
                End If
                Result.Rows.Add(Row)
            Next
            Result.DefaultView.Sort = "DateFrom"
            Return Pack(Result.DefaultView.ToTable)
        End SyncLock
    End Function

    ''' <summary>
    ''' Stores the tour-operator payment flag and tax report date of the changed rows of the
    ''' bookings list. "" when saved, else what is wrong (and nothing is saved).
    ''' </summary>
    Public Function SavePaidByTO(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsBookings As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsBookings Is Nothing OrElse dsBookings.Tables.Count = 0 Then Return ""
            Dim Bookings As Dictionary(Of Integer, DataRow) = Store.RealBookingsOf(MCUserID).ToDictionary(Function(X) CInt(X.Key("ID")), Function(X) X.Key)
            Dim Changed As List(Of DataRow) = dsBookings.Tables(0).Rows.Cast(Of DataRow).Where(Function(R) R.RowState = DataRowState.Modified).ToList
            For Each R As DataRow In Changed
                If Not Bookings.ContainsKey(CInt(R("ID"))) Then Return "There is no booking with ID " & CInt(R("ID"))
            Next
            For Each R As DataRow In Changed
                Dim B As DataRow = Bookings(CInt(R("ID")))
                If R.Table.Columns.Contains("PaidByTO") Then B("PaidByTO") = If(IsDBNull(R("PaidByTO")), False, CBool(R("PaidByTO")))
                If R.Table.Columns.Contains("TaxReportDate") Then B("TaxReportDate") = R("TaxReportDate")
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Dashboard"

    ''' <summary>
    ''' The dashboard page a GetDashboard call asks for (the proxy's eDashBoardPage).
    ''' </summary>
    Public Enum eDashBoardPage
        Arrivals
        Departures
        CCPayments
        Cleans
        OwnerAccounts
        WorkOrders
    End Enum

    ''' <summary>
    ''' The table of one dashboard page, over the properties the account sees and the days from
    ''' today to DaysAhead days on: ArrivingBookings, DepartingBookings (each with its category's
    ''' Code, Color and TextColor), CreditCardPayments (those not yet processed), Cleans,
    ''' OwnerAccountBalances (each property's balance today) or WorksOrders (not complete and due
    ''' before today).
    ''' </summary>
    Public Function GetDashboard(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer, ByVal PageToGet As eDashBoardPage) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, password, UserID)
            Dim LastDay As Date = Date.Today.AddDays(Math.Max(DaysAhead, 0))
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(UserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable
            Select Case PageToGet
                Case eDashBoardPage.Arrivals, eDashBoardPage.Departures
                    Dim Arrivals As Boolean = PageToGet = eDashBoardPage.Arrivals
                    Result = NewTable(If(Arrivals, "ArrivingBookings", "DepartingBookings"), "BookingID PropertyID:Int32 MCPropertyName Name DateFrom:DateTime DateTo:DateTime BookingRequirements " &
                                                                                             "PoolHeat Comments BackToBack:Boolean Code Color:Int32 TextColor:Int32")
                    Dim Bookings As List(Of DataRow) = Store.RealBookingsOf(UserID).Select(Function(X) X.Key).Where(Function(B) Not CBool(B("Cancelled"))).ToList
                    For Each B As DataRow In Bookings.Where(Function(R) InRange(R(If(Arrivals, "DateFrom", "DateTo")), Date.Today, LastDay)).OrderBy(Function(R) CDate(R(If(Arrivals, "DateFrom", "DateTo"))))
                        Dim Category As DataRow = Store.BookingCategoryOf(CInt(B("BookingCategory")))
                        Dim BackToBack As Boolean = Bookings.Any(Function(N) CInt(N("PropertyID")) = CInt(B("PropertyID")) AndAlso CDate(N("DateFrom")).Date = CDate(B("DateTo")).Date)
                        Result.Rows.Add(B("ID"), B("PropertyID"), Store.NameOfProperty(Properties(CInt(B("PropertyID")))), B("Name"), B("DateFrom"), B("DateTo"), B("BookingRequirements"),
                                        B("PoolHeat"), B("Comments"), BackToBack, If(Category Is Nothing, "", Category("Code")), If(Category Is Nothing, 0, Category("Color")), If(Category Is Nothing, 0, Category("TextColor")))
                    Next
                Case eDashBoardPage.CCPayments
                    Result = NewTable("CreditCardPayments", "ID:Int32 ArrivalDate:DateTime MCPropertyName GuestName PropertyID:Int32 OwnerName Status:Int32 PaymentType:Int32")
                    For Each C As DataRow In Store.Table("CCPayments").Rows.Cast(Of DataRow).Where(Function(R) Properties.ContainsKey(CInt(R("PropertyID"))) AndAlso CInt(R("Status")) = 0).OrderBy(Function(R) CInt(R("ID")))
                        Dim P As DataRow = Properties(CInt(C("PropertyID")))
                        Result.Rows.Add(C("ID"), C("ArrivalDate"), Store.NameOfProperty(P), C("GuestName"), P("ID"), Store.OwnerNameOf(P), C("Status"), C("PaymentType"))
                    Next
                Case eDashBoardPage.Cleans
                    Result = NewTable("Cleans", "CleanID:Int32 PropertyID:Int32 MCPropertyName PropertyUserID:Int32 CleanDate:DateTime GuestName CleanComments CleanerID:Int32 FileAs " &
                                                "BookingID:Int32 DateFrom:DateTime DateTo:DateTime BackToBack:Boolean CleanType:Int32 CleanTypeDesc")
                    For Each C As DataRow In Store.Table("Cleans").Rows.Cast(Of DataRow).Where(Function(R) Properties.ContainsKey(CInt(R("PropertyID"))) AndAlso InRange(R("Date"), Date.Today, LastDay)).OrderBy(Function(R) CDate(R("Date")))
                        Dim P As DataRow = Properties(CInt(C("PropertyID")))
                        Dim Cleaner As DataRow = Store.Table("Contacts").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CInt(C("CleanerID")))
                        Dim Departing As DataRow = Store.RealBookingsOf(UserID).Select(Function(X) X.Key).FirstOrDefault(Function(B) CInt(B("PropertyID")) = CInt(P("ID")) AndAlso Not CBool(B("Cancelled")) AndAlso CDate(B("DateTo")).Date = CDate(C("Date")).Date)
                        Dim Arriving As Boolean = Store.RealBookingsOf(UserID).Any(Function(X) CInt(X.Key("PropertyID")) = CInt(P("ID")) AndAlso Not CBool(X.Key("Cancelled")) AndAlso CDate(X.Key("DateFrom")).Date = CDate(C("Date")).Date)
                        Result.Rows.Add(C("ID"), P("ID"), Store.NameOfProperty(P), P("UserID"), C("Date"), C("GuestName"), C("Comments"), C("CleanerID"), If(Cleaner Is Nothing, C("Cleaner"), Cleaner("FileAs")),
                                        If(Departing Is Nothing, 0, Departing("ID")), If(Departing Is Nothing, DBNull.Value, Departing("DateFrom")), If(Departing Is Nothing, DBNull.Value, Departing("DateTo")),
                                        Departing IsNot Nothing AndAlso Arriving, 0, "Departure clean")
                    Next
                Case eDashBoardPage.OwnerAccounts
                    Result = NewTable("OwnerAccountBalances", "PropertyID:Int32 MCPropertyName OwnerName TodaysBalance:Decimal")
                    For Each P As DataRow In Properties.Values
                        Result.Rows.Add(P("ID"), Store.NameOfProperty(P), Store.OwnerNameOf(P), Store.EscrowBalance(CInt(P("ID")), Date.Today))
                    Next
                Case Else
                    Result = NewTable("WorksOrders", "BookingID:Int32 PropertyID:Int32 MCPropertyName DateFrom:DateTime Name")
                    For Each W As DataRow In Store.Table("WorksOrders").Rows.Cast(Of DataRow).Where(Function(R) Properties.ContainsKey(CInt(R("PropertyID"))) AndAlso Not CBool(R("Complete")) AndAlso
                                                                                                       Not IsDBNull(R("DateFrom")) AndAlso CDate(R("DateFrom")).Date < Date.Today).OrderBy(Function(R) CDate(R("DateFrom")))
                        Result.Rows.Add(W("ID"), W("PropertyID"), Store.NameOfProperty(Properties(CInt(W("PropertyID")))), W("DateFrom"), W("Name"))
                    Next
            End Select
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The dashboard timeline: the properties the account sees (table Properties) and their
    ''' bookings that are not cancelled and overlap the days from three days back to DaysAhead
    ''' days on (table Bookings; AppointmentType 1 own guest, 2 agent, 3 owner booking).
    ''' </summary>
    Public Function GetDashboardSchedule(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Properties As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName AOAProperty")
            For Each P As DataRow In Store.PropertiesOf(UserID)
                Properties.Rows.Add(P("ID"), Store.NameOfProperty(P), P("AOAProperty"))
            Next
            Dim Bookings As DataTable = NewTable("Bookings", "ID:Int32 VillaID:Int32 DateFrom:DateTime DateTo:DateTime Name Description AllDay:Boolean Type:Int32 RecurrenceInfo ReminderInfo " &
                                                             "PoolHeat OwnerBooking AppointmentType:Int32")
            Dim FirstDay As Date = Date.Today.AddDays(-3)
            Dim LastDay As Date = Date.Today.AddDays(Math.Max(DaysAhead, 0))
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.RealBookingsOf(UserID)
                Dim B As DataRow = X.Key
                If CBool(B("Cancelled")) OrElse CDate(B("DateFrom")).Date > LastDay OrElse CDate(B("DateTo")).Date < FirstDay Then Continue For
                Bookings.Rows.Add(B("ID"), B("PropertyID"), B("DateFrom"), B("DateTo"), B("Name"), B("Comments"), True, 0, "", "", B("PoolHeat"), B("OwnerBooking"),
                                  If(CBool(B("OwnerBooking")), 3, If(CInt(B("BookingType")) = 1, 2, 1)))
            Next
            Return Pack(Properties, Bookings)
        End SyncLock
    End Function

#End Region

End Class
