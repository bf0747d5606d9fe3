' Stands in for 001's web service: the tables of the booking and quote summary job area (saved quotes, the total summary, booking actions).

Partial Public Class DataStore

    ''' <summary>
    ''' What the saved quotes, the Total Booking Summary and the booking dialogs keep beyond the
    ''' columns above: a quote's type; the cart extra a booked extra came from, its unit price and
    ''' the company's share of it; a booking's own taxable settings (when changed from the
    ''' property's); the company's quote types (UserID 0: every company's) and quote-to-booking
    ''' page; the actions noted on a booking; the codes of the guests' quote-to-booking links; and
    ''' the card each account pays its subscription with.
    ''' </summary>
    Private Sub CreateQuoteSummaryAreaTables()
        Dim T As DataTable

        T = Define("Bookings")
        Column(T, "QuoteType", GetType(Integer), 0)

        T = Define("BookingExtras")
        Column(T, "QuoteAdditionID", GetType(Integer), 0)
        Column(T, "ItemPrice", GetType(Decimal), 0D)
        Column(T, "PercentOfFeeToMConMCBooking", GetType(Integer), 0)
        Column(T, "PercentOfFeeToMConOwnerBooking", GetType(Integer), 0)

        T = Define("BookingTaxSettings")
        Column(T, "BookingID", GetType(Integer))
        For Each Name As String In TaxableColumns
            Column(T, Name, GetType(Boolean), False)
        Next
        For Each Name As String In {"Tax1Percent", "Tax2Percent", "Tax3Percent"}
            Column(T, Name, GetType(Decimal), 0D)
        Next

        T = Define("QuoteTypes")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer), 0)
        Column(T, "QuoteType", GetType(String), "")

        T = Define("QuoteToBookingHTML")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "QuoteToBookingHTML", GetType(String), "")

        T = Define("BookingActions")
        Column(T, "ID", GetType(Integer))
        Column(T, "BookingID", GetType(Integer))
        Column(T, "UserID", GetType(Integer), 0)
        Column(T, "ActionDate", GetType(Date))
        Column(T, "Comment", GetType(String), "")

        ' The card an account pays its subscription with: only what the account is shown of it.
        T = Define("SubscriptionCards")
        Column(T, "UserID", GetType(Integer))
        For Each Name As String In {"Last4Digits", "ExpiryMonth", "ExpiryYear", "CardType", "NameOnCard", "Address1", "City", "Zip"}
            Column(T, Name, GetType(String), "")
        Next

        T = Define("QuoteToBookingCodes")
        Column(T, "Key1", GetType(Integer))
        Column(T, "Key2", GetType(Integer))
        Column(T, "Code", GetType(String), "")
    End Sub

    ''' <summary>
    ''' The account whose lists (rate sets, extras, quote types, templates, owner-account categories and
    ''' contacts) a property uses: its
    ''' management company, else its owner.
    ''' </summary>
    Public Shared Function CompanyOfProperty(ByVal P As DataRow) As Integer
        Return If(CInt(P("MCUserID")) > 0, CInt(P("MCUserID")), CInt(P("UserID")))
    End Function

    ''' <summary>
    ''' The tax region of a property: the one it is set to (PropertyTaxRateLocation), else its
    ''' company's region of the property's Location; Nothing for none.
    ''' </summary>
    Public Function TaxRegionOf(ByVal P As DataRow) As DataRow
        Dim Regions = Table("TaxRegions").Rows.Cast(Of DataRow)
        If CInt(P("PropertyTaxRateLocation")) > 0 Then Return Regions.FirstOrDefault(Function(T) CInt(T("ID")) = CInt(P("PropertyTaxRateLocation")))
        Return Regions.FirstOrDefault(Function(T) CInt(T("MCUserID")) = CompanyOfProperty(P) AndAlso CStr(T("Location")) = CStr(P("Location")))
    End Function

    ''' <summary>
    ''' The cart extras the company offers on a property (to all its properties, or to this one).
    ''' </summary>
    Public Function ExtrasOffered(ByVal P As DataRow) As List(Of DataRow)
        Dim PropertyID As Integer = CInt(P("ID"))
        Return Table("QuoteAdditions").Rows.Cast(Of DataRow).Where(Function(Q) CInt(Q("MCUserID")) = CompanyOfProperty(P) AndAlso
            (CBool(Q("ApplyToAllProperties")) OrElse Table("QuoteAdditionProperties").Rows.Cast(Of DataRow).Any(Function(A) CInt(A("QuoteAdditionID")) = CInt(Q("ID")) AndAlso CInt(A("PropertyID")) = PropertyID))).
            OrderBy(Function(Q) CInt(Q("ID"))).ToList
    End Function

    ''' <summary>
    ''' The unit price and quantity of a cart extra for a stay: a flat fee once, a daily fee for
    ''' each night, a percentage of the rent once (at least its minimum charge).
    ''' </summary>
    Public Shared Function ExtraPrice(ByVal Q As DataRow, ByVal Rent As Decimal, ByVal Nights As Integer, ByRef Qty As Integer) As Decimal
        Qty = 1
        If CBool(Q("DailyFee")) Then
            Qty = Math.Max(Nights, 1)
            Return CDec(Q("DailyFeeAmountMC"))
        ElseIf CBool(Q("PercentageFee")) Then
            Return Math.Max(Math.Round(CDec(Q("PercentageFeeAmount")) / 100 * Rent, 2, MidpointRounding.AwayFromZero), CDec(Q("MinimumChargeMC")))
        End If
        Return CDec(Q("FlatFeeAmountMC"))
    End Function

    ''' <summary>
    ''' Books a cart extra on a booking (a unit price and quantity worked out for its stay and rent)
    ''' and returns the booked row.
    ''' </summary>
    Public Function AddBookingExtra(ByVal B As DataRow, ByVal Q As DataRow, ByVal Rent As Decimal) As DataRow
        Dim Nights As Integer = CInt((CDate(B("DateTo")).Date - CDate(B("DateFrom")).Date).TotalDays)
        Dim Qty As Integer
        Dim Price As Decimal = ExtraPrice(Q, Rent, Nights, Qty)
        Dim Extras As DataTable = Table("BookingExtras")
        Dim E As DataRow = Extras.NewRow
        E("ID") = NewID(Extras)
        E("BookingID") = B("ID")
        E("CartItemID") = Q("ID")
        E("QuoteAdditionID") = Q("ID")
        E("ItemDescription") = Q("ItemDescription")
        E("ItemPrice") = Price
        E("Qty") = Qty
        E("TotalPrice") = Price * Qty
        E("PercentOfFeeToMConMCBooking") = CInt(Q("PercentOfFeeToMConMCBooking"))
        E("PercentOfFeeToMConOwnerBooking") = CInt(Q("PercentOfFeeToMConOwnerBooking"))
        Extras.Rows.Add(E)
        Return E
    End Function

    ''' <summary>
    ''' Books the mandatory cart extras of its property on a new booking or quote.
    ''' </summary>
    Public Sub AddMandatoryExtras(ByVal B As DataRow)
        Dim P As DataRow = Table("Properties").Rows.Cast(Of DataRow).First(Function(R) CInt(R("ID")) = CInt(B("PropertyID")))
        For Each Q As DataRow In ExtrasOffered(P).Where(Function(R) CBool(R("Mandatory")))
            AddBookingExtra(B, Q, CDec(B("BaseRentalAmount")))
        Next
    End Sub

    ''' <summary>
    ''' The pool heat charge of a property's stay by its quote settings: per day, or per week taken
    ''' day by day, for at least its minimum days; none when its rates include pool heat.
    ''' </summary>
    Public Function PoolHeatCharge(ByVal PropertyID As Integer, ByVal Arrive As Date, ByVal Depart As Date) As Decimal
        Dim O As DataRow = QuoteOptionsOf(PropertyID)
        If CBool(O("RatesIncludePoolHeat")) Then Return 0D
        Dim Days As Integer = Math.Max(CInt((Depart.Date - Arrive.Date).TotalDays), CInt(O("MinPoolHeatDays")))
        If CBool(O("PoolHeatWeekly")) Then Return Math.Round(CDec(O("WeeklyPoolHeatDollars")) / 7 * Days, 2, MidpointRounding.AwayFromZero)
        Return CDec(O("DailyPoolHeatDollars")) * Days
    End Function

    ''' <summary>
    ''' The booking fee of a rent by a property's quote settings (ChargeBookingFee 1 a flat amount,
    ''' 2 a percentage of the rent).
    ''' </summary>
    Public Function BookingFeeFor(ByVal PropertyID As Integer, ByVal Rent As Decimal) As Decimal
        Dim O As DataRow = QuoteOptionsOf(PropertyID)
        Select Case CInt(O("ChargeBookingFee"))
            Case 1
                Return CDec(O("BookingFeeAmount"))
            Case 2
                Return Math.Round(CDec(O("BookingFeeAmount")) / 100 * Rent, 2, MidpointRounding.AwayFromZero)
        End Select
        Return 0D
    End Function

    ''' <summary>
    ''' Whether Day is one of the days of a band's ArrivalDays or DepartureDays (Monday 1 ...
    ''' Sunday 64).
    ''' </summary>
    Public Shared Function DayAllowed(ByVal Days As Integer, ByVal Day As Date) As Boolean
        Dim Bit As Integer = 1 << ((CInt(Day.DayOfWeek) + 6) Mod 7)
        Return (Days And Bit) <> 0
    End Function

End Class
