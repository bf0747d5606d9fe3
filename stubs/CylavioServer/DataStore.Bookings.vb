' Stands in for 001's web service: the tables of the Bookings job area.

Partial Public Class DataStore

    ''' <summary>
    ''' What the Bookings Manager and the Total Booking Summary read beyond the columns above: a
    ''' booking's references, checklist flags, referrer and agent, check-in details, cancellation,
    ''' tentative expiry, quote flag and base charges with the company's commission; the booking
    ''' categories every account has, with their flags and colours; the guests in a booking's party;
    ''' the days a rate lets a stay start and end; the company's email templates; and how each guest
    ''' payment was made.
    ''' </summary>
    Private Sub CreateBookingsAreaTables()
        Dim T As DataTable

        T = Define("Bookings")
        For Each Name As String In {"AgentBookingRef", "ImportedBookingRef", "LBC", "Referrer", "PrivateComments", "ArrivalInfo", "DepartureInfo"}
            Column(T, Name, GetType(String), "")
        Next
        For Each Name As String In {"ReferrerContactID", "BookingAgentUserID", "AOACategory", "PaymentMethod"}
            Column(T, Name, GetType(Integer), 0)
        Next
        For Each Name As String In BookingFlags
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "IsQuote", GetType(Boolean), False)
        Column(T, "UseCalculatedMCCommission", GetType(Boolean), True)
        Column(T, "TentitiveExpireDate", GetType(Date))
        For Each Name As String In {"BaseCleaningFeeAmount", "BasePoolHeatAmount", "BaseBookingFeeAmount", "MCCommission", "MCCommissionPercent"}
            Column(T, Name, GetType(Decimal), 0D)
        Next

        ' The categories the program knows by ID (General.enumDefaultBookingCategories), which
        ' every account has (MCUserID 0).
        T = Define("BookingCategories")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer), 0)
        Column(T, "Code", GetType(String), "")
        Column(T, "Description", GetType(String), "")
        For Each Name As String In {"OwnerBooking", "TaxExempt", "AllowMoveOnBookingScheduler"}
            Column(T, Name, GetType(Boolean), False)
        Next
        ' Their colours as 001's settings store them (ARGB integers): white back, black text.
        Column(T, "Color", GetType(Integer), &HFFFFFFFF)
        Column(T, "TextColor", GetType(Integer), &HFF000000)
        If T.Rows.Count = 0 Then
            For Each Category As String In {"12 OB Owner Booking", "14 MC Management Company Booking", "16 TO Tour Operator Booking", "43 BO Blackout Dates",
                                            "56 CRS CRS Booking", "122 ONL Online Booking", "152 PL CRS Packlate Booking"}
                Dim Parts() As String = Category.Split(New Char() {" "c}, 3)
                Dim R As DataRow = T.NewRow
                R("ID") = CInt(Parts(0))
                R("MCUserID") = 0
                R("Code") = Parts(1)
                R("Description") = Parts(2)
                R("OwnerBooking") = Parts(0) = "12"
                T.Rows.Add(R)
            Next
        End If

        ' The days of the week a stay may start and end on in a rate's dates: Monday 1, Tuesday 2 ...
        ' Sunday 64 added up (127 every day).
        T = Define("PropertyRates")
        Column(T, "ArrivalDays", GetType(Integer), 127)
        Column(T, "DepartureDays", GetType(Integer), 127)

        ' The company's email templates; TemplateCategory 10 guest, 11 owner booking confirmation.
        T = Define("EmailTemplates")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "TemplateCategory", GetType(Integer), 0)
        Column(T, "TemplateName", GetType(String), "")
        Column(T, "Subject", GetType(String), "")
        Column(T, "Template", GetType(String), "")

        T = Define("PartyMembers")
        Column(T, "ID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "BookingID", GetType(Integer))
        Column(T, "GuestName", GetType(String), "")
        Column(T, "GuestAge", GetType(String), "")

        T = Define("GuestPayments")
        Column(T, "GuestPaymentMethod", GetType(Integer), 5)
    End Sub

    ''' <summary>
    ''' The Boolean columns of a booking that the client reads as -1 and 0.
    ''' </summary>
    Public Shared ReadOnly BookingFlags() As String = {"DepositPaid", "BFSent", "BFReceived", "BalancePaid", "SecDepPaid", "DirectionsSent",
        "SecDepReturned", "ReferrerPaid", "Cancelled", "LateCheckout", "EarlyCheckin", "Tentitive"}

    ''' <summary>
    ''' A booking (or quote) of a property the account sees, or Nothing.
    ''' </summary>
    Public Function BookingOf(ByVal UserID As Integer, ByVal BookingID As Integer) As DataRow
        Return BookingsOf(UserID).Where(Function(X) CInt(X.Key("ID")) = BookingID).Select(Function(X) X.Key).FirstOrDefault
    End Function

    ''' <summary>
    ''' Whether a property's bookings (not cancelled, not this one) leave the nights from Arrive to
    ''' Depart free.
    ''' </summary>
    Public Function DatesFree(ByVal PropertyID As Integer, ByVal Arrive As Date, ByVal Depart As Date, ByVal IgnoreBookingID As Integer) As Boolean
        Return Not Table("Bookings").Rows.Cast(Of DataRow).Any(Function(B) CInt(B("PropertyID")) = PropertyID AndAlso CInt(B("ID")) <> IgnoreBookingID AndAlso
                                                                  Not CBool(B("Cancelled")) AndAlso Not CBool(B("IsQuote")) AndAlso
                                                                  CDate(B("DateFrom")).Date < Depart.Date AndAlso CDate(B("DateTo")).Date > Arrive.Date)
    End Function

End Class
