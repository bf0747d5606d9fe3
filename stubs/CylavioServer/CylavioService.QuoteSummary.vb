' Stands in for the Cylavio web service: the operations of the quote and booking summary job area
' of /Cylavio.asmx (taking, saving and listing quotes, the Total Booking Summary's charges, extras,
' payments, tentative and quote actions, and the small booking dialogs: actions, picker, move).
Imports System.Globalization
Imports System.Text
Imports System.Xml.Serialization

Partial Public Class CylavioService

#Region "Taking a quote"

    ''' <summary>
    ''' What a stay at a property costs: its charges before tax, its mandatory extras, the taxes and
    ''' whether it can be booked.
    ''' </summary>
    Private Class StayQuote
        Public Nights As Integer
        Public Rent, CleaningFee, PoolHeat, BookingFee, Extras, Tax, Total As Decimal
        Public Available As Boolean
        Public Reason As String = ""
        Public ReadOnly Lines As New List(Of KeyValuePair(Of String, Decimal))
    End Class

    ''' <summary>
    ''' Quotes a stay at a property from its rates: the nightly rates of its rate set's date bands
    ''' (RateSetID 0: the set the property is quoted from; a property with no set: its own nightly
    ''' rates), its quote settings (short-stay factor, long-stay discount, minimum stay, cleaning
    ''' fee, pool heat, booking fee), the mandatory cart extras and the taxes of its tax region on
    ''' what its quote settings make taxable. A stay is available when every night has a rate, the
    ''' bands allow its arrival and departure days and length, and no booking is in the way.
    ''' </summary>
    Private Function QuoteStay(ByVal P As DataRow, ByVal Arrive As Date, ByVal Depart As Date, ByVal WithPoolHeat As Boolean, ByVal RateSetID As Integer) As StayQuote
        Dim PropertyID As Integer = CInt(P("ID"))
        Dim O As DataRow = Store.QuoteOptionsOf(PropertyID)
        Dim Q As New StayQuote With {.Nights = CInt((Depart.Date - Arrive.Date).TotalDays), .Available = True}
        If Q.Nights <= 0 Then
            Q.Available = False
            Q.Reason = "The departure date must be after the arrival date"
            Return Q
        End If
        If RateSetID <= 0 Then RateSetID = CInt(P("MCQuoteRateSetID"))
        Dim RateSet As DataRow = Store.Table("RateSets").Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("ID")) = RateSetID)

        Dim Night As Date = Arrive.Date
        Dim Missing As Boolean = False
        While Night < Depart.Date
            Dim N As Date = Night
            If RateSet IsNot Nothing Then
                Dim Band As DataRow = BandOn(RateSetID, N)
                If Band Is Nothing Then
                    Missing = True
                Else
                    Select Case CInt(RateSet("WeeklyDailyMonthly"))
                        Case 1
                            Q.Rent += CDec(Band("DailyRate"))
                        Case 2
                            Q.Rent += CDec(Band("MonthlyRate")) / Math.Max(CInt(RateSet("DaysInMonth")), 1)
                        Case Else
                            Q.Rent += CDec(Band("USRate")) / 7
                    End Select
                End If
            Else
                Dim Rate As DataRow = Store.Table("PropertyRates").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("PropertyID")) = PropertyID AndAlso
                                                                                                          CDate(R("DateFrom")).Date <= N AndAlso CDate(R("DateTo")).Date >= N)
                If Rate Is Nothing Then Missing = True Else Q.Rent += CDec(Rate("NightlyRate"))
            End If
            Night = Night.AddDays(1)
        End While
        If CInt(O("ShortStayDailyRateThreshold")) > 0 AndAlso Q.Nights < CInt(O("ShortStayDailyRateThreshold")) Then Q.Rent *= CDec(O("ShortStayDailyRateFactor"))
        If CInt(O("DiscountIfOverDays")) > 0 AndAlso Q.Nights > CInt(O("DiscountIfOverDays")) Then Q.Rent -= Q.Rent * CDec(O("DiscountPercent")) / 100
        Q.Rent = Math.Round(Q.Rent, 2, MidpointRounding.AwayFromZero)

        Dim MinNights As Integer = CInt(O("MinimumNightsStay"))
        If RateSet IsNot Nothing Then
            Dim First As DataRow = BandOn(RateSetID, Arrive.Date)
            Dim Last As DataRow = If(BandOn(RateSetID, Depart.Date), BandOn(RateSetID, Depart.Date.AddDays(-1)))
            If First IsNot Nothing Then
                MinNights = Math.Max(MinNights, CInt(First("MinNightsStay")))
                If Not DataStore.DayAllowed(CInt(First("ArrivalDays")), Arrive) Then Q.Reason = "Arrivals are not allowed on a " & Arrive.DayOfWeek.ToString
            End If
            If Last IsNot Nothing AndAlso Not DataStore.DayAllowed(CInt(Last("DepartureDays")), Depart) Then Q.Reason = "Departures are not allowed on a " & Depart.DayOfWeek.ToString
        End If
        If Missing Then
            Q.Reason = "There are no rates for some of these dates"
        ElseIf Q.Nights < MinNights Then
            Q.Reason = "The minimum stay is " & MinNights & " nights"
        ElseIf Not Store.DatesFree(PropertyID, Arrive, Depart, 0) Then
            Q.Reason = "Not available on these dates"
        End If
        Q.Available = Q.Reason = ""

        If CBool(O("ChargeCleaningFee")) Then Q.CleaningFee = CDec(O("CleaningFeeDollars"))
        If WithPoolHeat Then Q.PoolHeat = Store.PoolHeatCharge(PropertyID, Arrive, Depart)
        Q.BookingFee = Store.BookingFeeFor(PropertyID, Q.Rent)

        Dim Percents() As Decimal = TaxPercentsOf(P)
        Dim Taxed = Function(Amount As Decimal, Charge As String) As Decimal
                        Dim Tax As Decimal = 0
                        For i As Integer = 1 To 3
                            If CBool(O("ChargeTax" & i & "On" & Charge)) Then Tax += TaxOf(Percents(i - 1), Amount)
                        Next
                        Return Tax
                    End Function
        Q.Tax = Taxed(Q.Rent, "Rental") + Taxed(Q.CleaningFee, "CleanFee") + Taxed(Q.PoolHeat, "PoolHeat") + Taxed(Q.BookingFee, "BookingFee")
        Q.Lines.Add(New KeyValuePair(Of String, Decimal)("Rental (" & Q.Nights & " nights)", Q.Rent))
        If Q.CleaningFee <> 0 Then Q.Lines.Add(New KeyValuePair(Of String, Decimal)("Cleaning fee", Q.CleaningFee))
        If Q.PoolHeat <> 0 Then Q.Lines.Add(New KeyValuePair(Of String, Decimal)("Pool heat", Q.PoolHeat))
        If Q.BookingFee <> 0 Then Q.Lines.Add(New KeyValuePair(Of String, Decimal)("Booking fee", Q.BookingFee))
        For Each Extra As DataRow In Store.ExtrasOffered(P).Where(Function(R) CBool(R("Mandatory")))
            Dim Qty As Integer
            Dim Amount As Decimal = DataStore.ExtraPrice(Extra, Q.Rent, Q.Nights, Qty) * Qty
            Q.Extras += Amount
            Q.Tax += ExtraTax(Extra, Percents, Amount).Sum
            Q.Lines.Add(New KeyValuePair(Of String, Decimal)(CStr(Extra("ItemDescription")), Amount))
        Next
        Q.Lines.Add(New KeyValuePair(Of String, Decimal)("Tax", Q.Tax))
        Q.Total = Q.Rent + Q.CleaningFee + Q.PoolHeat + Q.BookingFee + Q.Extras + Q.Tax
        Return Q
    End Function

    Private Function BandOn(ByVal RateSetID As Integer, ByVal Day As Date) As DataRow
        Return Store.Table("RateBands").Rows.Cast(Of DataRow).FirstOrDefault(Function(B) CInt(B("RateSetID")) = RateSetID AndAlso CDate(B("DateFrom")).Date <= Day.Date AndAlso CDate(B("DateTo")).Date >= Day.Date)
    End Function

    ''' <summary>
    ''' The sales, tourist and other tax percentages of a property's tax region.
    ''' </summary>
    Private Function TaxPercentsOf(ByVal P As DataRow) As Decimal()
        Dim Region As DataRow = Store.TaxRegionOf(P)
        If Region Is Nothing Then Return New Decimal() {0D, 0D, 0D}
        Return New Decimal() {CDec(Region("SalesTaxRate")), CDec(Region("TouristTaxRate")), CDec(Region("OtherTaxRate"))}
    End Function

    ''' <summary>
    ''' The three taxes on an amount of a cart extra: those its cart item charges (every one for an
    ''' extra that came from no cart item).
    ''' </summary>
    Private Shared Function ExtraTax(ByVal CartItem As DataRow, ByVal Percents() As Decimal, ByVal Amount As Decimal) As Decimal()
        Dim Taxes(2) As Decimal
        For i As Integer = 1 To 3
            If CartItem Is Nothing OrElse CBool(CartItem("ChargeTax" & i)) Then Taxes(i - 1) = TaxOf(Percents(i - 1), Amount)
        Next
        Return Taxes
    End Function

    ''' <summary>
    ''' Quotes a stay at the properties the account sees (SpecificPropertyID > 0: that one) with at
    ''' least the bedrooms and sleeps asked for (0: any), from the rate set given (0: each
    ''' property's own), ReturnTopX > 0 of them at most: Properties with each property's details,
    ''' the charges before tax, the total including tax (Currency1I), whether it can be booked and
    ''' the price breakdown as text and HTML. SuperSiteAgentID is not used.
    ''' </summary>
    Public Function WebGetQuotes(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dtArrive As Date, ByVal dtDepart As Date, ByVal PoolHeat As Boolean, ByVal SpecificPropertyID As Integer, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal SuperSiteAgentID As Integer, ByVal OverrideRateSetID As Integer, ByVal ReturnTopX As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "PropertyID:Int32 PropertyName:String Owner:String Bedrooms:Int32 BedroomConfiguration:String Bathrooms:Decimal GamesRoom:Boolean " &
                                                             "Pool:Boolean Spa:Boolean Class:String Community:String Sleeps:Int32 Currency1I:Decimal Availability:Boolean Breakdown:String " &
                                                             "currency1html:String BaseRentalAmount:Decimal BaseCleaningFeeAmount:Decimal BaseBookingFeeAmount:Decimal BasePoolHeatAmount:Decimal NetRentalRate:Decimal")
            For Each P As DataRow In Store.PropertiesOf(UserID)
                If SpecificPropertyID > 0 AndAlso CInt(P("ID")) <> SpecificPropertyID Then Continue For
                If CInt(P("Bedrooms")) < Bedrooms OrElse CInt(P("Sleeps")) < Sleeps Then Continue For
                If ReturnTopX > 0 AndAlso Result.Rows.Count >= ReturnTopX Then Exit For
                Dim Q As StayQuote = QuoteStay(P, dtArrive, dtDepart, PoolHeat, OverrideRateSetID)
                Dim Currency As String = CStr(P("Currency"))
                Dim Text As New StringBuilder
                Dim Html As New StringBuilder("<table>")
                For Each Line As KeyValuePair(Of String, Decimal) In Q.Lines
                    Text.AppendLine(Line.Key & ": " & Currency & " " & Format(Line.Value, "0.00"))
                    Html.Append("<tr><td>" & Net.WebUtility.HtmlEncode(Line.Key) & "</td><td>" & Currency & " " & Format(Line.Value, "0.00") & "</td></tr>")
                Next
                Text.AppendLine("Total: " & Currency & " " & Format(Q.Total, "0.00"))
                Html.Append("<tr><td><b>Total</b></td><td><b>" & Currency & " " & Format(Q.Total, "0.00") & "</b></td></tr></table>")
                If Not Q.Available Then
                    Text.AppendLine(Q.Reason)
                    Html.Append("<p>" & Net.WebUtility.HtmlEncode(Q.Reason) & "</p>")
                End If
                Result.Rows.Add(P("ID"), Store.NameOfProperty(P), Store.OwnerNameOf(P), P("Bedrooms"), P("BedroomConfiguration"), P("Bathrooms"), P("GamesRoom"), P("Pool"), P("Spa"),
                                Store.LookupName("PropertyClasses", "Class", CInt(P("PropertyClass"))), Store.LookupName("Communities", "Community", CInt(P("CommunityID"))), P("Sleeps"),
                                Q.Total, Q.Available, Text.ToString, Html.ToString, Q.Rent, Q.CleaningFee, Q.BookingFee, Q.PoolHeat, Q.Rent)
            Next
            Store.Save()
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The pool heat charge of a stay at a property the account sees, by its quote settings.
    ''' </summary>
    Public Function CalcPoolHeat(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date) As Decimal
        SyncLock Store.Lock
            Store.SignedIn(Username, password, UserID)
            PropertyOf(UserID, PropertyID)
            Dim Charge As Decimal = Store.PoolHeatCharge(PropertyID, ArrivalDate, DepartureDate)
            Store.Save()
            Return Charge
        End SyncLock
    End Function

#End Region

#Region "Saved quotes"

    Private Function PropertyRow(ByVal PropertyID As Integer) As DataRow
        Return Store.Table("Properties").Rows.Cast(Of DataRow).First(Function(P) CInt(P("ID")) = PropertyID)
    End Function

    ''' <summary>
    ''' The account's quotes added from FromDate to ToDate (QuoteID > 0: only that one, whenever
    ''' added), newest first; Archived: those whose arrival has passed, else the others.
    ''' </summary>
    Private Function QuotesOf(ByVal UserID As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer, ByVal Archived As Boolean) As List(Of KeyValuePair(Of DataRow, DataRow))
        Return Store.BookingsOf(UserID).Where(Function(X) CBool(X.Key("IsQuote")) AndAlso
                                                  If(QuoteID > 0, CInt(X.Key("ID")) = QuoteID, InRange(X.Key("DateAdded"), FromDate, ToDate)) AndAlso
                                                  (CDate(X.Key("DateFrom")).Date < Date.Today) = Archived).
                                       OrderByDescending(Function(X) DateOf(X.Key("DateAdded"))).ToList
    End Function

    ''' <summary>
    ''' A booking's or quote's charges before tax and the tax on each, by the name its columns give
    ''' them (Rental, CleaningFee, BookingFee, PoolHeat, Extras): its charges taxed as its taxable
    ''' settings say, its extras as their cart items say; none taxed in a tax-exempt category.
    ''' </summary>
    Private Function TaxedCharges(ByVal B As DataRow) As Dictionary(Of String, Decimal())
        Dim P As DataRow = PropertyRow(CInt(B("PropertyID")))
        Dim S As sApplyTaxTo = TaxSettingsOf(B, P)
        Dim Percents() As Decimal = If(IsTaxExempt(B), New Decimal() {0D, 0D, 0D}, New Decimal() {S.Tax1Percent, S.Tax2Percent, S.Tax3Percent})
        Dim Result As New Dictionary(Of String, Decimal())
        For Each Charge As KeyValuePair(Of String, Boolean()) In New Dictionary(Of String, Boolean()) From {
                {"Rental", {S.ChargeTax1OnRental, S.ChargeTax2OnRental, S.ChargeTax3OnRental}},
                {"CleaningFee", {S.ChargeTax1OnCleanFee, S.ChargeTax2OnCleanFee, S.ChargeTax3OnCleanFee}},
                {"BookingFee", {S.ChargeTax1OnBookingFee, S.ChargeTax2OnBookingFee, S.ChargeTax3OnBookingFee}},
                {"PoolHeat", {S.ChargeTax1OnPoolHeat, S.ChargeTax2OnPoolHeat, S.ChargeTax3OnPoolHeat}}}
            Dim Amount As Decimal = CDec(B("Base" & Charge.Key & "Amount"))
            Dim Tax As Decimal = 0
            For i As Integer = 0 To 2
                If Charge.Value(i) Then Tax += TaxOf(Percents(i), Amount)
            Next
            Result(Charge.Key) = {Amount, Tax}
        Next
        Dim Extras As List(Of DataRow) = Store.Table("BookingExtras").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("BookingID")) = CInt(B("ID"))).ToList
        Result("Extras") = {Extras.Sum(Function(E) CDec(E("TotalPrice"))), Extras.Sum(Function(E) ExtraTax(CartItemOf(E), Percents, CDec(E("TotalPrice"))).Sum)}
        Return Result
    End Function

    ''' <summary>
    ''' Whether a booking's category is tax exempt.
    ''' </summary>
    Private Function IsTaxExempt(ByVal B As DataRow) As Boolean
        Return Store.Table("BookingCategories").Rows.Cast(Of DataRow).Any(Function(C) CInt(C("ID")) = CInt(B("BookingCategory")) AndAlso CBool(C("TaxExempt")))
    End Function

    ''' <summary>
    ''' A booking's or quote's total including tax: its charges and their taxes (TaxedCharges).
    ''' </summary>
    Private Function TotalIncTax(ByVal B As DataRow) As Decimal
        Return TaxedCharges(B).Values.Sum(Function(C) C(0) + C(1))
    End Function

    Private Function CartItemOf(ByVal E As DataRow) As DataRow
        Return Store.Table("QuoteAdditions").Rows.Cast(Of DataRow).FirstOrDefault(Function(Q) CInt(Q("ID")) = CInt(E("QuoteAdditionID")))
    End Function

    ''' <summary>
    ''' The archived quotes (their arrival has passed): ID, the property, the guest, the dates, the
    ''' quote type and the quoted price.
    ''' </summary>
    Public Function GetSavedQuotes(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer) As DataSet
        SyncLock Store.Lock
            Dim AccountID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, AccountID)
            Dim Result As DataTable = NewTable("SavedQuotes", "ID:Int32 MCPropertyName:String PropertyID:Int32 GuestName:String GuestTelephone:String GuestEmail:String QuoteDate:DateTime " &
                                                              "ArrivalDate:DateTime DepartureDate:DateTime PoolHeat:Boolean QuoteType:Int32 UserID:Int32 QuotedPrice:Decimal")
            For Each X As KeyValuePair(Of DataRow, DataRow) In QuotesOf(AccountID, FromDate, ToDate, QuoteID, True)
                Dim B As DataRow = X.Key
                Result.Rows.Add(B("ID"), Store.NameOfProperty(X.Value), B("PropertyID"), B("Name"), B("Telephone"), B("Email"), B("DateAdded"), B("DateFrom"), B("DateTo"), B("PoolHeat"),
                                B("QuoteType"), AccountID, TotalIncTax(B))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The quotes still to come (Quotes: made by the company; PendingAgentBookings: made by its
    ''' booking agents, waiting to be approved): ID, DateAdded, the property (MCPropertyName,
    ''' VillaID), the dates, the guest (Name, Email, Telephone), QuoteType and the total including
    ''' tax (TotalPriceCurrency1).
    ''' </summary>
    Public Function GetQuotesOrPendingAgentBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer, ByVal Options As eGetQuotesType) As DataSet
        SyncLock Store.Lock
            Dim AccountID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, AccountID)
            Dim Result As DataTable = NewTable("Quotes", "ID:Int32 DateAdded:DateTime MCPropertyName:String VillaID:Int32 DateFrom:DateTime DateTo:DateTime Name:String Email:String Telephone:String " &
                                                         "QuoteType:Int32 TotalPriceCurrency1:Decimal BookingAgentUserID:Int32 ReferrerContactID:Int32")
            For Each X As KeyValuePair(Of DataRow, DataRow) In QuotesOf(AccountID, FromDate, ToDate, QuoteID, False)
                Dim B As DataRow = X.Key
                If (CInt(B("BookingAgentUserID")) > 0) <> (Options = eGetQuotesType.PendingAgentBookings) Then Continue For
                Result.Rows.Add(B("ID"), B("DateAdded"), Store.NameOfProperty(X.Value), B("PropertyID"), B("DateFrom"), B("DateTo"), B("Name"), B("Email"), B("Telephone"),
                                B("QuoteType"), TotalIncTax(B), B("BookingAgentUserID"), B("ReferrerContactID"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves what the saved quotes panel edits of the account's quotes: the guest's email and
    ''' telephone and the quote type.
    ''' </summary>
    Public Function SaveQuotes(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal dsQuotes As DataSet) As String
        SyncLock Store.Lock
            Dim AccountID As Integer = CInt(UserID)
            Store.SignedIn(Username, Password, AccountID)
            If dsQuotes Is Nothing OrElse dsQuotes.Tables.Count = 0 Then Return ""
            Dim Quotes As DataTable = dsQuotes.Tables(0)
            For Each R As DataRow In Quotes.Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim B As DataRow = Store.BookingOf(AccountID, CInt(R("ID")))
                If B Is Nothing OrElse Not CBool(B("IsQuote")) Then Return "Quote " & CStr(R("ID")) & " not found"
                For Each Name As String In {"Email", "Telephone", "QuoteType"}
                    If Quotes.Columns.Contains(Name) Then B(Name) = If(IsDBNull(R(Name)), B.Table.Columns(Name).DefaultValue, R(Name))
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes a quote of the property with its extras, party and taxable settings.
    ''' </summary>
    Public Function DeleteQuote2(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = Store.BookingOf(UserID, QuoteID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID OrElse Not CBool(B("IsQuote")) Then Return "Quote " & QuoteID & " not found"
            For Each Name As String In {"BookingExtras", "PartyMembers", "BookingTaxSettings"}
                For Each R As DataRow In Store.Table(Name).Rows.Cast(Of DataRow).Where(Function(X) CInt(X("BookingID")) = QuoteID).ToList
                    R.Delete()
                Next
            Next
            B.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Turns a quote into a booking when its dates are still free; its balance falls due the
    ''' property's BalanceDueWeeks before arrival unless a date is set.
    ''' </summary>
    Public Function ConvertQuoteToBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = Store.BookingOf(UserID, QuoteID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID OrElse Not CBool(B("IsQuote")) Then Return "Quote " & QuoteID & " not found"
            If Not Store.DatesFree(PropertyID, CDate(B("DateFrom")), CDate(B("DateTo")), QuoteID) Then Return "This property no longer has availability for this booking."
            B("IsQuote") = False
            If IsDBNull(B("BalanceDueDate")) Then B("BalanceDueDate") = CDate(B("DateFrom")).Date.AddDays(-7 * CInt(Store.QuoteOptionsOf(PropertyID)("BalanceDueWeeks")))
            B("TotalCharge") = CDec(B("BaseRentalAmount")) + CDec(B("BaseCleaningFeeAmount")) + CDec(B("BaseBookingFeeAmount")) + CDec(B("BasePoolHeatAmount"))
            Store.AuditBooking(UserID, 0, "Insert", B)
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Quote types and the quote-to-booking page"

    ''' <summary>
    ''' The quote types the account uses: every company's (UserID 0) and its own, by name.
    ''' </summary>
    Public Function GetQuoteTypes(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("QuoteTypes", "ID:Int32 UserID:Int32 QuoteType:String")
            For Each R As DataRow In Store.Table("QuoteTypes").Rows.Cast(Of DataRow).Where(Function(T) CInt(T("UserID")) = 0 OrElse CInt(T("UserID")) = UserID).OrderBy(Function(T) CStr(T("QuoteType")))
                Result.Rows.Add(R("ID"), R("UserID"), R("QuoteType"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    Public Function AddQuoteType(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If If(QuoteType, "").Trim = "" Then Throw New Exception("You must enter a quote type")
            Dim Types As DataTable = Store.Table("QuoteTypes")
            Dim R As DataRow = Types.NewRow
            R("ID") = Store.NewID(Types)
            R("UserID") = UserID
            R("QuoteType") = QuoteType.Trim
            Types.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    Private Function OwnQuoteType(ByVal UserID As Integer, ByVal RowID As Integer) As DataRow
        Return Store.Table("QuoteTypes").Rows.Cast(Of DataRow).FirstOrDefault(Function(T) CInt(T("ID")) = RowID AndAlso CInt(T("UserID")) = UserID)
    End Function

    Public Function SaveQuoteType(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = OwnQuoteType(UserID, RowID)
            If R Is Nothing Then Return "Quote type " & RowID & " not found"
            If If(QuoteType, "").Trim = "" Then Return "You must enter a quote type"
            R("QuoteType") = QuoteType.Trim
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes one of the account's quote types; its quotes are left without a type.
    ''' </summary>
    Public Function DeleteQuoteType(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = OwnQuoteType(UserID, RowID)
            If R Is Nothing Then Return "Quote type " & RowID & " not found"
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(UserID)
                If CInt(X.Key("QuoteType")) = RowID Then X.Key("QuoteType") = 0
            Next
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Function QuoteToBookingPageOf(ByVal UserID As Integer) As DataRow
        Dim T As DataTable = Store.Table("QuoteToBookingHTML")
        Dim R As DataRow = T.Rows.Cast(Of DataRow).FirstOrDefault(Function(H) CInt(H("MCUserID")) = UserID)
        If R Is Nothing Then
            R = T.NewRow
            R("ID") = Store.NewID(T)
            R("MCUserID") = UserID
            T.Rows.Add(R)
        End If
        Return R
    End Function

    ''' <summary>
    ''' The company's quote-to-booking page (QuoteToBookingHTML: ID, QuoteToBookingHTML).
    ''' </summary>
    Public Function GetQuoteToBookingHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Page As DataRow = QuoteToBookingPageOf(UserID)
            Store.Save()
            Dim Result As DataTable = NewTable("QuoteToBookingHTML", "ID:Int32 QuoteToBookingHTML:String")
            Result.Rows.Add(Page("ID"), Page("QuoteToBookingHTML"))
            Return Pack(Result)
        End SyncLock
    End Function

    Public Function SaveQuoteToBookingHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                QuoteToBookingPageOf(UserID)("QuoteToBookingHTML") = If(IsDBNull(R("QuoteToBookingHTML")), "", R("QuoteToBookingHTML"))
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The code of a pair of IDs in a guest's quote-to-booking link, made the first time it is asked
    ''' for.
    ''' </summary>
    Public Function GetQuoteToBookingCode(ByVal BookingID As Integer, ByVal PropertyID As Integer) As String
        SyncLock Store.Lock
            Dim Codes As DataTable = Store.Table("QuoteToBookingCodes")
            Dim R As DataRow = Codes.Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("Key1")) = BookingID AndAlso CInt(C("Key2")) = PropertyID)
            If R Is Nothing Then
                R = Codes.Rows.Add(BookingID, PropertyID, Guid.NewGuid.ToString("N").Substring(0, 12))
                Store.Save()
            End If
            Return CStr(R("Code"))
        End SyncLock
    End Function

#End Region

#Region "Total booking summary"

    ''' <summary>
    ''' A booking's taxable settings: those saved for it, else every charge taxed at its property's
    ''' tax region's rates.
    ''' </summary>
    Private Function TaxSettingsOf(ByVal B As DataRow, ByVal P As DataRow) As sApplyTaxTo
        Dim Saved As DataRow = Store.Table("BookingTaxSettings").Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("BookingID")) = CInt(B("ID")))
        Dim Result As New sApplyTaxTo
        Dim Percents() As Decimal = TaxPercentsOf(P)
        For Each F As Reflection.FieldInfo In GetType(sApplyTaxTo).GetFields
            If F.FieldType Is GetType(Boolean) Then
                F.SetValue(Result, If(Saved Is Nothing, True, CBool(Saved(F.Name))))
            Else
                F.SetValue(Result, If(Saved Is Nothing, Percents(CInt(F.Name.Substring(3, 1)) - 1), CDec(Saved(F.Name))))
            End If
        Next
        Return Result
    End Function

    Private Sub SaveTaxSettings(ByVal BookingID As Integer, ByVal S As sApplyTaxTo)
        Dim T As DataTable = Store.Table("BookingTaxSettings")
        Dim R As DataRow = T.Rows.Cast(Of DataRow).FirstOrDefault(Function(X) CInt(X("BookingID")) = BookingID)
        If R Is Nothing Then
            R = T.NewRow
            R("BookingID") = BookingID
            T.Rows.Add(R)
        End If
        For Each F As Reflection.FieldInfo In GetType(sApplyTaxTo).GetFields
            R(F.Name) = F.GetValue(S)
        Next
    End Sub

    ''' <summary>
    ''' What a new booking or quote takes from its property: its mandatory cart extras (when asked
    ''' for) and the taxable settings of its quote settings.
    ''' </summary>
    Private Sub SetUpNewBooking(ByVal B As DataRow, ByVal AddMandatoryExtras As Boolean)
        If AddMandatoryExtras Then Store.AddMandatoryExtras(B)
        Dim P As DataRow = PropertyRow(CInt(B("PropertyID")))
        Dim O As DataRow = Store.QuoteOptionsOf(CInt(P("ID")))
        Dim Percents() As Decimal = TaxPercentsOf(P)
        Dim S As New sApplyTaxTo With {.Tax1Percent = Percents(0), .Tax2Percent = Percents(1), .Tax3Percent = Percents(2)}
        For Each F As Reflection.FieldInfo In GetType(sApplyTaxTo).GetFields
            If F.FieldType Is GetType(Boolean) Then F.SetValue(S, CBool(O(F.Name)))
        Next
        SaveTaxSettings(CInt(B("ID")), S)
    End Sub

    ''' <summary>
    ''' Puts a booking's own taxable settings into its summary.
    ''' </summary>
    Private Sub ApplyTaxSettings(ByVal Details As sBookingRateDetails, ByVal B As DataRow, ByVal P As DataRow)
        Dim S As sApplyTaxTo = TaxSettingsOf(B, P)
        For Each F As Reflection.FieldInfo In GetType(sApplyTaxTo).GetFields
            GetType(sBookingRateDetails).GetField(F.Name).SetValue(Details, F.GetValue(S))
        Next
        Details.TotalTaxPercent = S.Tax1Percent + S.Tax2Percent + S.Tax3Percent
    End Sub

    ''' <summary>
    ''' The summary's extras with what the dialog reads of each booked extra besides: its row
    ''' (QuoteAdditionBookedID), unit price, total tax and the company's share of it; the taxes
    ''' are those its cart item charges, none in a tax-exempt category.
    ''' </summary>
    Private Function WithBookedExtraColumns(ByVal Extras As DataTable, ByVal Details As sBookingRateDetails) As DataTable
        For Each Spec As String In {"QuoteAdditionBookedID:Int32", "ItemPrice:Decimal", "TotalTax:Decimal", "PercentOfFeeToMConMCBooking:Int32", "PercentOfFeeToMConOwnerBooking:Int32"}
            Extras.Columns.Add(Spec.Split(":"c)(0), Type.GetType("System." & Spec.Split(":"c)(1)))
        Next
        Dim Percents() As Decimal = If(Details.TaxExempt, New Decimal() {0D, 0D, 0D}, New Decimal() {Details.Tax1Percent, Details.Tax2Percent, Details.Tax3Percent})
        For Each R As DataRow In Extras.Rows
            Dim E As DataRow = Store.Table("BookingExtras").Rows.Cast(Of DataRow).First(Function(X) CInt(X("ID")) = CInt(R("ID")))
            Dim Taxes() As Decimal = ExtraTax(CartItemOf(E), Percents, CDec(E("TotalPrice")))
            R("Tax1") = Taxes(0) : R("Tax2") = Taxes(1) : R("Tax3") = Taxes(2)
            R("TotalTax") = Taxes.Sum
            R("TotalIncTax") = CDec(E("TotalPrice")) + Taxes.Sum
            R("QuoteAdditionBookedID") = E("ID")
            R("ItemPrice") = If(CDec(E("ItemPrice")) = 0 AndAlso CInt(E("Qty")) > 0, CDec(E("TotalPrice")) / CInt(E("Qty")), E("ItemPrice"))
            R("PercentOfFeeToMConMCBooking") = E("PercentOfFeeToMConMCBooking")
            R("PercentOfFeeToMConOwnerBooking") = E("PercentOfFeeToMConOwnerBooking")
        Next
        Extras.AcceptChanges()
        Return Extras
    End Function

    Private Function SummaryBookingOf(ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As DataRow
        Dim B As DataRow = Store.BookingOf(UserID, BookingID)
        If B Is Nothing OrElse (PropertyID > 0 AndAlso CInt(B("PropertyID")) <> PropertyID) Then Throw New Exception("There is no booking with ID " & BookingID)
        Return B
    End Function

    Public Function GetChargeTaxOnSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As sApplyTaxTo
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = SummaryBookingOf(UserID, 0, BookingID)
            Return TaxSettingsOf(B, PropertyRow(CInt(B("PropertyID"))))
        End SyncLock
    End Function

    Public Function SaveChargeTaxOnSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal S As sApplyTaxTo) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            SummaryBookingOf(UserID, 0, BookingID)
            If S Is Nothing Then Return "No tax settings"
            SaveTaxSettings(BookingID, S)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The rent before tax that makes a booking's total including tax come to the amount asked
    ''' for, its other charges and extras staying as they are.
    ''' </summary>
    Public Function GetBaseRateExTaxFromTotalIncTax(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal TotalAmountIncTaxRequired As Decimal) As Decimal
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = SummaryBookingOf(UserID, PropertyID, BookingID)
            Dim S As sApplyTaxTo = TaxSettingsOf(B, PropertyRow(PropertyID))
            Dim Others As Decimal = TotalIncTax(B) - TaxedCharges(B)("Rental").Sum
            Dim RentTax As Decimal = If(IsTaxExempt(B), 0D, If(S.ChargeTax1OnRental, S.Tax1Percent, 0D) + If(S.ChargeTax2OnRental, S.Tax2Percent, 0D) + If(S.ChargeTax3OnRental, S.Tax3Percent, 0D))
            Return Math.Round((TotalAmountIncTaxRequired - Others) / (1 + RentTax / 100), 2, MidpointRounding.AwayFromZero)
        End SyncLock
    End Function

    ''' <summary>
    ''' A booking's booking fee worked out again from its rent by its property's quote settings.
    ''' </summary>
    Public Function RecalculateBaseBookingFee(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As Decimal
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = SummaryBookingOf(UserID, 0, BookingID)
            Dim Fee As Decimal = Store.BookingFeeFor(CInt(B("PropertyID")), CDec(B("BaseRentalAmount")))
            Store.Save()
            Return Fee
        End SyncLock
    End Function

    ''' <summary>
    ''' Books one of the company's cart extras offered on the property on a booking, priced for its
    ''' stay and the rent given; the booked row's ID (0 when the extra isn't offered there).
    ''' </summary>
    Public Function AddBookedQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal QuoteAdditionID As Integer, ByVal BaseRentalRate As Decimal) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim B As DataRow = SummaryBookingOf(MCUserID, PropertyID, BookingID)
            Dim Q As DataRow = Store.ExtrasOffered(PropertyRow(PropertyID)).FirstOrDefault(Function(X) CInt(X("ID")) = QuoteAdditionID)
            If Q Is Nothing Then Return 0
            Dim E As DataRow = Store.AddBookingExtra(B, Q, BaseRentalRate)
            Store.Save()
            Return CInt(E("ID"))
        End SyncLock
    End Function

    Private Function BookedExtraOf(ByVal BookingID As Integer, ByVal RowID As Integer) As DataRow
        Return Store.Table("BookingExtras").Rows.Cast(Of DataRow).FirstOrDefault(Function(E) CInt(E("ID")) = RowID AndAlso CInt(E("BookingID")) = BookingID)
    End Function

    Public Function DeleteBookedQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal BookedQuoteAdditionID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            SummaryBookingOf(MCUserID, PropertyID, BookingID)
            Dim E As DataRow = BookedExtraOf(BookingID, BookedQuoteAdditionID)
            If E Is Nothing Then Return "Extra " & BookedQuoteAdditionID & " not found"
            E.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves a booked extra's unit price, quantity and the company's shares of it.
    ''' </summary>
    Public Function SaveExtra(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal RowID As Integer, ByVal BasePrice As Decimal, ByVal Qty As Integer, ByVal PercentOfFeeToMConMCBooking As Integer, ByVal PercentOfFeeToMConOwnerBooking As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            SummaryBookingOf(UserID, 0, BookingID)
            Dim E As DataRow = BookedExtraOf(BookingID, RowID)
            If E Is Nothing Then Return "Extra " & RowID & " not found"
            If Qty < 0 Then Return "The quantity can not be negative"
            E("ItemPrice") = BasePrice
            E("Qty") = Qty
            E("TotalPrice") = BasePrice * Qty
            E("PercentOfFeeToMConMCBooking") = PercentOfFeeToMConMCBooking
            E("PercentOfFeeToMConOwnerBooking") = PercentOfFeeToMConOwnerBooking
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function DeleteGuestPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal OwnerUserID As Integer, ByVal GuestPaymentID As Integer, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            SummaryBookingOf(UserID, PropertyID, BookingID)
            Dim G As DataRow = Store.Table("GuestPayments").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = GuestPaymentID AndAlso CInt(R("BookingID")) = BookingID)
            If G Is Nothing Then Return "Payment " & GuestPaymentID & " not found"
            G.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The owner-account entries made for a booking (StatementDate, Description, Credit, Debit).
    ''' </summary>
    Public Function GetBookingEscrowPayments(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            SummaryBookingOf(CInt(User("ID")), PropertyID, BookingID)
            Dim Result As DataTable = NewTable("Escrow", "ID:Int32 StatementDate:DateTime Description:String Credit:Decimal Debit:Decimal")
            For Each E As DataRow In Store.Table("EscrowTransactions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("PropertyID")) = PropertyID AndAlso CInt(R("BookingID")) = BookingID).OrderBy(Function(R) CDate(R("StatementDate")))
                Result.Rows.Add(E("ID"), E("StatementDate"), E("Description"), E("Credit"), E("Debit"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

#Region "Tentative bookings"

    Private Function TentativeBookingOf(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As DataRow
        Store.SignedIn(Username, Password, UserID)
        Return SummaryBookingOf(UserID, PropertyID, BookingID)
    End Function

    Public Function ConfirmTentativeBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Dim B As DataRow = TentativeBookingOf(Username, Password, UserID, PropertyID, BookingID)
            If Not CBool(B("Tentitive")) Then Return "This booking is not tentative"
            B("Tentitive") = False
            B("TentitiveExpireDate") = DBNull.Value
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function UpdateTentativeBookingExpiryDate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ExpiryDate As Date) As String
        SyncLock Store.Lock
            Dim B As DataRow = TentativeBookingOf(Username, Password, UserID, 0, BookingID)
            If Not CBool(B("Tentitive")) Then Return "This booking is not tentative"
            B("TentitiveExpireDate") = ExpiryDate.Date
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Expires a tentative booking now: it is cancelled and its dates freed.
    ''' </summary>
    Public Function ExpireTentativeBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Dim B As DataRow = TentativeBookingOf(Username, Password, UserID, PropertyID, BookingID)
            If Not CBool(B("Tentitive")) Then Return "This booking is not tentative"
            B("Tentitive") = False
            B("Cancelled") = True
            B("TentitiveExpireDate") = Date.Today
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Makes a booking tentative until its quotes' validity (DaysQuotesValidFor) has passed; its
    ''' cleans are deleted.
    ''' </summary>
    Public Function ConvertToTentativeBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Dim B As DataRow = TentativeBookingOf(Username, Password, UserID, PropertyID, BookingID)
            If CBool(B("Cancelled")) Then Return "This booking has been cancelled."
            B("Tentitive") = True
            B("TentitiveExpireDate") = Date.Today.AddDays(CInt(Store.QuoteOptionsOf(CInt(B("PropertyID")))("DaysQuotesValidFor")))
            For Each C As DataRow In Store.Table("Cleans").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("BookingID")) = BookingID).ToList
                C.Delete()
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Emails to the guest"

    ''' <summary>
    ''' The text of a booking's email: the company's template (0: a plain summary) with the tags
    ''' [GuestName], [BookingID], [PropertyName], [ArrivalDate], [DepartureDate], [GrandTotal],
    ''' [AmountDue] and [BalanceDueDate] filled in; the subject in Subject.
    ''' </summary>
    Private Function BookingEmail(ByVal B As DataRow, ByVal MCUserID As Integer, ByVal TemplateID As Integer, ByVal DefaultSubject As String, ByRef Subject As String) As String
        Dim P As DataRow = PropertyRow(CInt(B("PropertyID")))
        Dim Total As Decimal = TotalIncTax(B)
        Dim Tags As New Dictionary(Of String, String) From {
            {"[GuestName]", CStr(B("Name"))}, {"[BookingID]", CStr(B("ID"))}, {"[PropertyName]", Store.NameOfProperty(P)},
            {"[ArrivalDate]", Format(B("DateFrom"), "dd MMM yyyy")}, {"[DepartureDate]", Format(B("DateTo"), "dd MMM yyyy")},
            {"[GrandTotal]", CStr(P("Currency")) & " " & Format(Total, "0.00")},
            {"[AmountDue]", CStr(P("Currency")) & " " & Format(Total - Store.AmountPaid(CInt(B("ID"))), "0.00")},
            {"[BalanceDueDate]", If(IsDBNull(B("BalanceDueDate")), "", Format(B("BalanceDueDate"), "dd MMM yyyy"))}}
        Dim Template As DataRow = Store.Table("EmailTemplates").Rows.Cast(Of DataRow).FirstOrDefault(Function(T) CInt(T("ID")) = TemplateID AndAlso CInt(T("MCUserID")) = MCUserID)
        Dim Body As String
        If Template Is Nothing Then
            Subject = DefaultSubject & " [BookingID]"
            Body = "<p>Dear [GuestName],</p><p>[PropertyName] from [ArrivalDate] to [DepartureDate].</p><p>Total: [GrandTotal]</p><p>Amount due: [AmountDue]</p>"
        Else
            Subject = CStr(Template("Subject"))
            Body = CStr(Template("Template"))
        End If
        For Each Tag As KeyValuePair(Of String, String) In Tags
            Subject = Subject.Replace(Tag.Key, Tag.Value)
            Body = Body.Replace(Tag.Key, Tag.Value)
        Next
        Return Body
    End Function

    ''' <summary>
    ''' Sends (into Emails) a booking's email to the guest, and a copy to the company when asked;
    ''' Preview only returns its text. "" when sent.
    ''' </summary>
    Private Function SendBookingEmail(ByVal UserID As Integer, ByVal B As DataRow, ByVal ToAddress As String, ByVal CopyToMC As Boolean, ByVal Preview As Boolean, ByVal TemplateID As Integer, ByVal DefaultSubject As String) As String
        Dim Subject As String = ""
        Dim Body As String = BookingEmail(B, UserID, TemplateID, DefaultSubject, Subject)
        If Preview Then Return Body
        If If(ToAddress, "").Trim = "" OrElse Not ToAddress.Contains("@") Then Return "Please enter a valid email address"
        Store.AddEmail(UserID, ToAddress.Trim, Subject, Body)
        Dim MC As DataRow = Store.UserByID(UserID)
        If CopyToMC AndAlso CStr(MC("Email")) <> "" Then Store.AddEmail(UserID, CStr(MC("Email")), Subject, Body)
        Store.Save()
        Return ""
    End Function

    Public Function EmailQuote(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal QuoteID As Integer, ByVal VisitorEmail As String, ByVal CopyQuoteToMC As Boolean, ByVal ReturnHTMLForPreviewOnly As Boolean, ByVal UseQuoteTemplateID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = SummaryBookingOf(UserID, PropertyID, QuoteID)
            Return SendBookingEmail(UserID, B, VisitorEmail, CopyQuoteToMC, ReturnHTMLForPreviewOnly, UseQuoteTemplateID, "Your quote")
        End SyncLock
    End Function

    Public Function SendGuestConfirmation(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ConfirmationType As enumEmailConfirmationType, ByVal GuestEmailAddress As String, ByVal CopyEmailToMC As Boolean, ByVal Preview As Boolean, ByVal UseTemplateID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = SummaryBookingOf(UserID, 0, BookingID)
            Return SendBookingEmail(UserID, B, GuestEmailAddress, CopyEmailToMC, Preview, UseTemplateID, "Booking confirmation")
        End SyncLock
    End Function

    ''' <summary>
    ''' Reminds the guest of a booking's balance due now.
    ''' </summary>
    Public Function SendBalanceDueReminder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = SummaryBookingOf(UserID, PropertyID, BookingID)
            If TotalIncTax(B) - Store.AmountPaid(BookingID) <= 0 Then Return "There is no balance due on this booking"
            Return SendBookingEmail(UserID, B, CStr(B("Email")), False, False, 0, "Balance due reminder")
        End SyncLock
    End Function

#End Region

#Region "Booking dialogs"

    ''' <summary>
    ''' The actions noted on a booking (ID, ActionDate, Comment).
    ''' </summary>
    Public Function GetBookingActions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            SummaryBookingOf(UserID, 0, BookingID)
            Dim Result As DataTable = NewTable("BookingActions", "ID:Int32 ActionDate:DateTime Comment:String")
            For Each A As DataRow In Store.Table("BookingActions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("BookingID")) = BookingID).OrderBy(Function(R) CDate(R("ActionDate"))).ThenBy(Function(R) CInt(R("ID")))
                Result.Rows.Add(A("ID"), A("ActionDate"), A("Comment"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    Public Function WebAddBookingAction(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ActionDate As Date, ByVal Comment As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            SummaryBookingOf(UserID, 0, BookingID)
            If If(Comment, "").Trim = "" Then Return "You must enter a comment"
            Dim Actions As DataTable = Store.Table("BookingActions")
            Actions.Rows.Add(Store.NewID(Actions), BookingID, UserID, ActionDate.Date, Comment.Trim)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's properties a booking can move to for new dates: those free then (the booking
    ''' itself aside) and not supplier properties (ID, PropertyName, Bedrooms, Sleeps).
    ''' </summary>
    Public Function GetPropertyAvailabilityList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "ID:Int32 PropertyName:String Bedrooms:Int32 Sleeps:Int32")
            For Each P As DataRow In Store.PropertiesOf(UserID).OrderBy(Function(R) Store.NameOfProperty(R))
                If CBool(P("SupplierProperty")) OrElse DepartureDate.Date <= ArrivalDate.Date OrElse Not Store.DatesFree(CInt(P("ID")), ArrivalDate, DepartureDate, BookingID) Then Continue For
                Result.Rows.Add(P("ID"), Store.NameOfProperty(P), P("Bedrooms"), P("Sleeps"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' A booking with its property's AOA category, and the company's other properties of an AOA
    ''' category free on its dates (NewPropertyList: PropertyID, MCPropertyName, AOACategory,
    ''' AOARank).
    ''' </summary>
    Public Function GetMoveAOABookingDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As GetMoveAOABookingDetailsReturn
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim B As DataRow = SummaryBookingOf(UserID, PropertyID, BookingID)
            Dim P As DataRow = PropertyRow(PropertyID)
            Dim BookingCategory As DataRow = Store.AOACategoryOf(UserID, CInt(B("AOACategory")))
            Dim PropertyCategory As DataRow = Store.AOACategoryOf(UserID, CInt(P("AOACategory")))
            Dim Result As New GetMoveAOABookingDetailsReturn With {
                .BookingID = BookingID, .ArrivalDate = CDate(B("DateFrom")), .DepartureDate = CDate(B("DateTo")), .GuestName = CStr(B("Name")),
                .BookingAOAID = CInt(B("AOACategory")), .BookingAOACategory = If(BookingCategory Is Nothing, "", CStr(BookingCategory("Description"))),
                .BookingAOARank = If(BookingCategory Is Nothing, 0, CInt(BookingCategory("Rank"))),
                .CurrentPropertyID = PropertyID, .CurrentPropertyAOAID = CInt(P("AOACategory")), .CurrentPropertyName = Store.NameOfProperty(P),
                .CurrentPropertyAOACategory = If(PropertyCategory Is Nothing, "", CStr(PropertyCategory("Description")))}
            Dim List As DataTable = NewTable("Properties", "PropertyID:Int32 MCPropertyName:String AOACategory:String AOARank:Int32")
            For Each Other As DataRow In Store.PropertiesOf(UserID).Where(Function(R) CInt(R("ID")) <> PropertyID AndAlso CInt(R("AOACategory")) > 0)
                If Not Store.DatesFree(CInt(Other("ID")), Result.ArrivalDate, Result.DepartureDate, BookingID) Then Continue For
                Dim Category As DataRow = Store.AOACategoryOf(UserID, CInt(Other("AOACategory")))
                List.Rows.Add(Other("ID"), Store.NameOfProperty(Other), If(Category Is Nothing, "", Category("Description")), If(Category Is Nothing, 0, Category("Rank")))
            Next
            Result.NewPropertyList = Pack(List)
            Return Result
        End SyncLock
    End Function

#End Region

#Region "Booking dialogs: finder, photos, card country list"

    ''' <summary>
    ''' The bookings (no quotes) of the properties the account sees that overlap DateFrom to DateTo
    ''' (departing on or after DateFrom and arriving on or before DateTo; "": any), of a guest whose
    ''' name holds GuestName, of a property and a booking ID (0: any); Cancelled comes as -1 and 0.
    ''' </summary>
    Public Function GetBookingFinderBookingsList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateFrom As String, ByVal DateTo As String, ByVal GuestName As String, ByVal PropertyID As Integer, ByVal BookingID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Bookings", "ID:Int32 PropertyID:Int32 MCPropertyName:String Name:String DateFrom:DateTime DateTo:DateTime Cancelled:Int32")
            Dim Arrive As Date = If(If(DateFrom, "").Trim = "", Date.MinValue, Date.Parse(DateFrom, CultureInfo.InvariantCulture))
            Dim Depart As Date = If(If(DateTo, "").Trim = "", Date.MaxValue, Date.Parse(DateTo, CultureInfo.InvariantCulture))
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(UserID).OrderBy(Function(R) CDate(R.Key("DateFrom")))
                Dim B As DataRow = X.Key
                If CBool(B("IsQuote")) OrElse CDate(B("DateTo")).Date < Arrive.Date OrElse CDate(B("DateFrom")).Date > Depart.Date Then Continue For
                If (PropertyID > 0 AndAlso CInt(B("PropertyID")) <> PropertyID) OrElse (BookingID > 0 AndAlso CInt(B("ID")) <> BookingID) Then Continue For
                If CStr(B("Name")).IndexOf(If(GuestName, "").Trim, StringComparison.OrdinalIgnoreCase) < 0 Then Continue For
                Result.Rows.Add(B("ID"), B("PropertyID"), Store.NameOfProperty(X.Value), B("Name"), B("DateFrom"), B("DateTo"), If(CBool(B("Cancelled")), -1, 0))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The properties the account sees (ID, MCPropertyName), by name.
    ''' </summary>
    Public Function GetPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName:String")
            For Each P As DataRow In Store.PropertiesOf(UserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Result.Rows.Add(P("ID"), Store.NameOfProperty(P))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The countries a card's billing address can be in (Code: the two-letter ISO code, Country),
    ''' by name.
    ''' </summary>
    Public Function GetCountries(ByVal Username As String, ByVal Password As String) As DataSet
        Dim Result As DataTable = NewTable("Countries", "Code:String Country:String")
        Dim Seen As New HashSet(Of String)
        Dim Regions As New List(Of RegionInfo)
        For Each Culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
            Try
                Dim Region As New RegionInfo(Culture.Name)
                If Region.TwoLetterISORegionName.Length = 2 AndAlso Seen.Add(Region.TwoLetterISORegionName) Then Regions.Add(Region)
            Catch ex As ArgumentException
            End Try
        Next
        For Each Region As RegionInfo In Regions.OrderBy(Function(R) R.EnglishName)
            Result.Rows.Add(Region.TwoLetterISORegionName, Region.EnglishName)
        Next
        Return Pack(Result)
    End Function

    Private Function UploadedImageOf(ByVal UserID As Integer, ByVal ImageRowID As Integer) As DataRow
        Dim Properties As List(Of DataRow) = Store.PropertiesOf(UserID)
        Return Store.Table("UploadedImages").Rows.Cast(Of DataRow).FirstOrDefault(Function(I) CInt(I("ID")) = ImageRowID AndAlso Properties.Any(Function(P) CInt(P("ID")) = CInt(I("PropertyID"))))
    End Function

    Public Function DeleteUploadedImage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ImageRowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim I As DataRow = UploadedImageOf(UserID, ImageRowID)
            If I Is Nothing Then Return "Image " & ImageRowID & " not found"
            I.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves what the photos dialog edits of the changed photos: their comments and whether the
    ''' owner sees them.
    ''' </summary>
    Public Function UpdateUploadedImages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState <> DataRowState.Modified Then Continue For
                Dim I As DataRow = UploadedImageOf(UserID, CInt(R("ID")))
                If I Is Nothing Then Return "Image " & CStr(R("ID")) & " not found"
                For Each Name As String In {"Comments", "VisibleToOwner"}
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then I(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "A booking's cleans and blocked dates"

    ''' <summary>
    ''' The cleaner a property's cleans go to: its own, else its company's (0: none).
    ''' </summary>
    Public Function GetDefaultCleaner(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim P As DataRow = PropertyOf(MCUserID, PropertyID)
            If CInt(P("DefaultCleaner")) > 0 Then Return CInt(P("DefaultCleaner"))
            Return Store.Table("MCSettings").Rows.Cast(Of DataRow).Where(Function(S) CInt(S("MCUserID")) = DataStore.CompanyOfProperty(P)).Select(Function(S) CInt(S("DefaultCleaner"))).FirstOrDefault
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a clean of a booking of the property, costed by the company's cleaning cost for the
    ''' property's bedrooms.
    ''' </summary>
    Public Function AddClean(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal CleanerID As Integer, ByVal CleanType As Integer, ByVal BookingID As Integer, ByVal CleanDate As Date, ByVal Comments As String, ByVal PropertyID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim B As DataRow = SummaryBookingOf(MCUserID, PropertyID, BookingID)
            Dim P As DataRow = PropertyRow(PropertyID)
            Dim Cost As DataRow = Store.Table("CleaningCosts").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("MCUserID")) = DataStore.CompanyOfProperty(P) AndAlso CInt(C("Bedrooms")) = CInt(P("Bedrooms")))
            Dim Cleans As DataTable = Store.Table("Cleans")
            Dim R As DataRow = Cleans.NewRow
            R("ID") = Store.NewID(Cleans)
            R("PropertyID") = PropertyID
            R("BookingID") = BookingID
            R("Date") = CleanDate.Date
            R("CleanerID") = CleanerID
            R("CleanType") = CleanType
            R("GuestName") = B("Name")
            R("Comments") = If(Comments, "")
            R("CleanCost") = If(Cost Is Nothing, 0D, Cost("CleaningFee"))
            Cleans.Rows.Add(R)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function DeleteClean(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CleanID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            PropertyOf(MCUserID, PropertyID)
            Dim C As DataRow = Store.Table("Cleans").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = CleanID AndAlso CInt(R("PropertyID")) = PropertyID)
            If C Is Nothing Then Return "Clean " & CleanID & " not found"
            C.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Blocks a property's dates with a booking of the Blackout Dates category (an owner booking
    ''' when OwnerBooking is not 0) that has no charges; its ID, or -1 when the dates aren't free.
    ''' </summary>
    Public Function AddBlackoutDates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal OwnerBooking As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            PropertyOf(MCUserID, PropertyID)
            If dteDepart.Date <= dteArrive.Date Then Return 0
            If Not Store.DatesFree(PropertyID, dteArrive, dteDepart, 0) Then Return -1
            Dim Bookings As DataTable = Store.Table("Bookings")
            Dim B As DataRow = Bookings.NewRow
            B("ID") = Store.NewID(Bookings)
            B("PropertyID") = PropertyID
            B("Name") = If(GuestName, "")
            B("DateFrom") = dteArrive.Date
            B("DateTo") = dteDepart.Date
            B("DateAdded") = Date.Now
            B("OwnerBooking") = OwnerBooking <> 0
            B("BookingCategory") = 43
            Bookings.Rows.Add(B)
            Store.AuditBooking(MCUserID, StaffID, "Insert", B)
            Store.Save()
            Return CInt(B("ID"))
        End SyncLock
    End Function

#End Region

#Region "Booking detail report"

    ''' <summary>
    ''' The company's bookings (no quotes, not cancelled) arriving from StartDate to EndDate, by
    ''' arrival, each with its charges, extras, total including tax, what is paid and what is due.
    ''' </summary>
    Public Function Report_BookingDetail(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Result As DataTable = NewTable("BookingDetail", "BookingID:Int32 MCPropertyName:String OwnerName:String GuestName:String ArrivalDate:DateTime DepartureDate:DateTime Nights:Int32 " &
                                                                "Category:String BaseRentalAmount:Decimal BaseCleaningFeeAmount:Decimal BaseBookingFeeAmount:Decimal BasePoolHeatAmount:Decimal " &
                                                                "ExtrasTotal:Decimal TotalIncTax:Decimal AmountPaid:Decimal AmountDue:Decimal")
            For Each X As KeyValuePair(Of DataRow, DataRow) In Store.BookingsOf(MCUserID).Where(Function(R) Not CBool(R.Key("IsQuote")) AndAlso Not CBool(R.Key("Cancelled")) AndAlso
                                                                                                   InRange(R.Key("DateFrom"), StartDate, EndDate)).OrderBy(Function(R) CDate(R.Key("DateFrom")))
                Dim B As DataRow = X.Key
                Dim Category As DataRow = Store.Table("BookingCategories").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("ID")) = CInt(B("BookingCategory")))
                Dim Total As Decimal = TotalIncTax(B)
                Dim Paid As Decimal = Store.AmountPaid(CInt(B("ID")))
                Result.Rows.Add(B("ID"), Store.NameOfProperty(X.Value), Store.OwnerNameOf(X.Value), B("Name"), B("DateFrom"), B("DateTo"), CInt((CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).TotalDays),
                                If(Category Is Nothing, "", Category("Description")), B("BaseRentalAmount"), B("BaseCleaningFeeAmount"), B("BaseBookingFeeAmount"), B("BasePoolHeatAmount"),
                                Store.Table("BookingExtras").Rows.Cast(Of DataRow).Where(Function(E) CInt(E("BookingID")) = CInt(B("ID"))).Sum(Function(E) CDec(E("TotalPrice"))),
                                Total, Paid, Total - Paid)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

#End Region

End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum eGetQuotesType
    Quotes
    PendingAgentBookings
End Enum

<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum enumEmailConfirmationType
    GuestConfirmation
End Enum

''' <summary>
''' Which of the three taxes a booking charges on each of its charges, and their rates.
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Class sApplyTaxTo
    Public ChargeTax1OnRental As Boolean
    Public ChargeTax2OnRental As Boolean
    Public ChargeTax3OnRental As Boolean
    Public ChargeTax1OnPoolHeat As Boolean
    Public ChargeTax2OnPoolHeat As Boolean
    Public ChargeTax3OnPoolHeat As Boolean
    Public ChargeTax1OnCleanFee As Boolean
    Public ChargeTax2OnCleanFee As Boolean
    Public ChargeTax3OnCleanFee As Boolean
    Public ChargeTax1OnBookingFee As Boolean
    Public ChargeTax2OnBookingFee As Boolean
    Public ChargeTax3OnBookingFee As Boolean
    Public Tax1Percent As Decimal
    Public Tax2Percent As Decimal
    Public Tax3Percent As Decimal
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class GetMoveAOABookingDetailsReturn
    Public BookingID As Integer
    Public ArrivalDate As Date
    Public DepartureDate As Date
    Public GuestName As String
    Public BookingAOAID As Integer
    Public BookingAOACategory As String
    Public BookingAOARank As Integer
    Public CurrentPropertyID As Integer
    Public CurrentPropertyAOAID As Integer
    Public CurrentPropertyAOACategory As String
    Public CurrentPropertyName As String
    Public NewPropertyList As DataSet
End Class
