' Stands in for 001's web service: the tables of the Quotes Manager job area's settings (quote and tax settings, rate sets, cart extras).

Partial Public Class DataStore

    ''' <summary>
    ''' What the quote settings, rate sets and cart extras hold:
    ''' - QuoteOptions: one row per property (PropertyID): how its quotes are priced (minimum stay,
    '''   balance due weeks before arrival, short/long-stay daily rate factors, booking fee 0 none 1
    '''   flat 2 percent, pool heat per day or week, cleaning fee, discount, which of the company's
    '''   three taxes are charged on rental, booking fee, cleaning and pool heat, taxpercent the sum
    '''   of its tax location's rates) and its online booking settings (the T&amp;C set
    '''   MCTermsAndConditions, down payment 0 fixed 1 per week 2 percent 3 first night). The
    '''   property's currency and tax location (a TaxRegions ID) stay in Properties (Currency,
    '''   PropertyTaxRateLocation).
    ''' - GlobalQuoteSettings: one row per company: the share of the cleaning fee the company keeps.
    ''' - TermsAndConditions: the company's sets of terms (Terms is HTML).
    ''' - RateSets: the company's sets of rates; WeeklyDailyMonthly 0 weekly, 1 daily, 2 monthly
    '''   (rates per week, night or month of DaysInMonth days). Properties.MCQuoteRateSetID is the
    '''   set a property is quoted from (0 none).
    ''' - RateBands: a set's date bands, DateFrom to DateTo both included: USRate the weekly rate,
    '''   DailyRate, MonthlyRate, FloorRate (lowest price), MinNightsStay, ArrivalDays and
    '''   DepartureDays (Monday 1 ... Sunday 64 added up, 127 any day).
    ''' - GeneralRateSettings: one row per company: the defaults new rate sets and bands get.
    ''' - QuoteAdditions: the company's cart extras: a flat fee, a daily fee or a percentage of the
    '''   rental (with a minimum charge), which taxes are charged on it, whether it is mandatory;
    '''   ApplyToAllProperties, else offered on the properties in QuoteAdditionProperties.
    ''' </summary>
    Private Sub CreateQuotesAreaTables()
        Dim T As DataTable

        T = Define("QuoteOptions")
        Column(T, "PropertyID", GetType(Integer))
        Column(T, "currency1name", GetType(String), "US Dollars")
        Column(T, "currency1symbol", GetType(String), "$")
        For Each Name As String In {"MinimumNightsStay", "ShortStayDailyRateThreshold", "MinPoolHeatDays", "ShortStayCleanThreshold", "DiscountIfOverDays",
                                    "EnforceGapDays", "ChargeBookingFee"}
            Column(T, Name, GetType(Integer), 0)
        Next
        Column(T, "BalanceDueWeeks", GetType(Integer), 8)
        Column(T, "DaysQuotesValidFor", GetType(Integer), 7)
        Column(T, "OnlineBookerLBCMaxLength", GetType(Integer), 4)
        Column(T, "ShortStayDailyRateFactor", GetType(Decimal), 1D)
        Column(T, "LongStayDailyRateFactor", GetType(Decimal), 1D)
        For Each Name As String In {"BookingFeeAmount", "DailyPoolHeatDollars", "WeeklyPoolHeatDollars", "CleaningFeeDollars", "DiscountPercent", "taxpercent"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        For Each Name As String In {"ChargeBookingFeeOnlyWhenCC", "RatesIncludePoolHeat", "PoolHeatWeekly", "ChargeCleaningFee", "AllowQuoteWithinCylavio",
                                    "OnlineBookerAllowGuestToSetLBC"}
            Column(T, Name, GetType(Boolean), False)
        Next
        For Each Name As String In TaxableColumns
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "AllowOnlineBooking", GetType(Boolean), False)
        Column(T, "MCTermsAndConditions", GetType(Integer), 0)
        Column(T, "OnlineBookingsDownPaymentSetting", GetType(Integer), 0)
        Column(T, "OnlineBookingsDownPaymentC1", GetType(Decimal), 0D)
        Column(T, "DepositPercentToIncludeOptionalExtras", GetType(Boolean), False)

        T = Define("GlobalQuoteSettings")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "PercentOfCleanFeeToMConMCBooking", GetType(Decimal), 0D)
        Column(T, "PercentOfCleanFeeToMConOwnerBooking", GetType(Decimal), 0D)

        T = Define("TermsAndConditions")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "TermsName", GetType(String), "")
        Column(T, "Terms", GetType(String), "")

        T = Define("RateSets")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "SetName", GetType(String), "")
        Column(T, "WeeklyDailyMonthly", GetType(Integer), 0)
        Column(T, "Currency", GetType(String), "USD")
        Column(T, "DaysInMonth", GetType(Integer), 28)
        Column(T, "IncludesTax", GetType(Boolean), False)
        Column(T, "BasedOnArrivalDateBandOnly", GetType(Boolean), False)
        Column(T, "CombinationMonthlyCalcs", GetType(Boolean), False)

        T = Define("RateBands")
        Column(T, "ID", GetType(Integer))
        Column(T, "RateSetID", GetType(Integer))
        Column(T, "DateFrom", GetType(Date))
        Column(T, "DateTo", GetType(Date))
        Column(T, "SeasonName", GetType(String), "")
        For Each Name As String In {"USRate", "DailyRate", "MonthlyRate", "FloorRate"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        Column(T, "MinNightsStay", GetType(Integer), 0)
        Column(T, "ArrivalDays", GetType(Integer), 127)
        Column(T, "DepartureDays", GetType(Integer), 127)

        T = Define("Properties")
        Column(T, "MCQuoteRateSetID", GetType(Integer), 0)

        T = Define("GeneralRateSettings")
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "RateSets_DaysInMonth", GetType(Integer), 28)
        Column(T, "RateSets_BasedOnArrivalDateBandOnly", GetType(Boolean), False)
        Column(T, "RateSets_CombinationMonthlyCalcs", GetType(Boolean), False)
        Column(T, "RateSets_DefaultWDM", GetType(Integer), 0)
        Column(T, "RateSets_DefaultArrivalDays", GetType(Integer), 127)
        Column(T, "RateSets_DefaultDepartureDays", GetType(Integer), 127)
        Column(T, "RateSets_DefaultMinNights", GetType(Integer), 0)
        Column(T, "RateSets_DefaultCurrency", GetType(String), "USD")

        T = Define("QuoteAdditions")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "ItemCode", GetType(String), "")
        Column(T, "ItemDescription", GetType(String), "")
        For Each Name As String In {"FlatFeeAmountMC", "PercentageFeeAmount", "DailyFeeAmountMC", "MinimumChargeMC", "PercentOfFeeToMConMCBooking", "PercentOfFeeToMConOwnerBooking"}
            Column(T, Name, GetType(Decimal), 0D)
        Next
        For Each Name As String In {"Mandatory", "FlatFee", "RentalGuardian", "PercentageFee", "DailyFee", "ApplyToAllProperties", "ChargeTax1", "ChargeTax2",
                                    "ChargeTax3", "AllowOwnerToAddItem", "IsDiscountCode"}
            Column(T, Name, GetType(Boolean), False)
        Next
        Column(T, "ShowInCart", GetType(Boolean), True)

        T = Define("QuoteAdditionProperties")
        Column(T, "ID", GetType(Integer))
        Column(T, "QuoteAdditionID", GetType(Integer))
        Column(T, "PropertyID", GetType(Integer))
    End Sub

    ''' <summary>
    ''' The taxable settings of QuoteOptions: which tax (1 sales, 2 tourist, 3 other) is charged on
    ''' what.
    ''' </summary>
    Public Shared ReadOnly TaxableColumns() As String = {"ChargeTax1OnRental", "ChargeTax2OnRental", "ChargeTax3OnRental", "ChargeTax1OnBookingFee", "ChargeTax2OnBookingFee",
        "ChargeTax3OnBookingFee", "ChargeTax1OnCleanFee", "ChargeTax2OnCleanFee", "ChargeTax3OnCleanFee", "ChargeTax1OnPoolHeat", "ChargeTax2OnPoolHeat", "ChargeTax3OnPoolHeat"}

    ''' <summary>
    ''' A property's row of QuoteOptions, added with the defaults the first time.
    ''' </summary>
    Public Function QuoteOptionsOf(ByVal PropertyID As Integer) As DataRow
        Dim T As DataTable = Table("QuoteOptions")
        Dim R As DataRow = T.Rows.Cast(Of DataRow).FirstOrDefault(Function(O) CInt(O("PropertyID")) = PropertyID)
        If R Is Nothing Then
            R = T.NewRow
            R("PropertyID") = PropertyID
            T.Rows.Add(R)
        End If
        Return R
    End Function

End Class
