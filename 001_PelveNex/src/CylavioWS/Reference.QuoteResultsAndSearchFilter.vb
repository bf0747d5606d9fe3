Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' Result of a price quote. Money kept for arithmetic is Decimal so cents stay exact; changing
    ''' those members to Double would bring binary rounding into totals. Because of
    ''' SerializableAttribute, BinaryFormatter stores the private field names. Renaming a field
    ''' therefore breaks reading any data already saved that way, separately from the XML element
    ''' names taken from the properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucQuoteResults
        
        ''' <summary>
        ''' Each private field here is reached through exactly one public property below.
        ''' XmlSerializer reads and writes only public read/write members, so the XML element names
        ''' come from the property names and never from these field names.
        ''' </summary>
        Private propertyIDField As Integer
        
        ''' <summary>
        ''' USQuote is a String, so it is Nothing both before any assignment and after reading a
        ''' response that leaves the element out.
        ''' </summary>
        Private uSQuoteField As String
        
        Private totalDollarsIField As String
        
        Private taxDollarsField As String
        
        Private totalDollarsEField As String
        
        ''' <summary>
        ''' Integer fields such as this one are read with XmlConvert rules, which are
        ''' culture-invariant and take no group separators. Text such as "3 nights" or "1,000"
        ''' therefore makes the whole response fail to deserialize rather than giving 0.
        ''' </summary>
        Private minimumNightsStayField As Integer
        
        Private durationTooShortField As Boolean
        
        Private disallowedArrivalDateField As Boolean
        
        Private disallowedDepartureDateField As Boolean
        
        ''' <summary>
        ''' ArrivalDays and DepartureDays are independent Integers that both default to 0. No range
        ''' is enforced here, so negative or very large values pass through unchanged.
        ''' </summary>
        Private arrivalDaysField As Integer
        
        Private departureDaysField As Integer
        
        Private agentUserIDField As Integer
        
        ''' <summary>
        ''' Decimal fields are read with XmlConvert, independent of the current culture. "1250.50"
        ''' always reads as one thousand two hundred fifty and a half, while "1,250.50" is rejected
        ''' and fails the whole read; this differs from the String totals above, which accept any
        ''' text.
        ''' </summary>
        Private netRentalRateField As Decimal
        
        Private agentRentalRateField As Decimal
        
        Private agentBookingPaymentTakenByField As Integer
        
        Private floorRateField As Decimal
        
        ''' <summary>
        ''' TotalPriceConverted is stored as sent. Nothing in this class derives it from the base
        ''' amounts or checks it against TotalDollarsI or TotalDollarsE.
        ''' </summary>
        Private totalPriceConvertedField As Decimal
        
        ''' <summary>
        ''' The three converted-currency strings are separate elements, so any of them may be
        ''' present while the others are Nothing.
        ''' </summary>
        Private convertedCurrencySymbolField As String
        
        Private convertedCurrencyNameField As String
        
        Private convertedCurrencyCodeField As String
        
        ''' <summary>
        ''' The four base amounts are stored separately and never summed here. A caller that adds
        ''' BaseRentalAmount 1000.00, cleaning 150.00, booking 50.00 and pool heat 0.00 gets exactly
        ''' 1200.00 in Decimal, with no binary rounding.
        ''' </summary>
        Private baseRentalAmountField As Decimal
        
        Private baseCleaningFeeAmountField As Decimal
        
        Private baseBookingFeeAmountField As Decimal
        
        Private basePoolHeatAmountField As Decimal
        
        Private bookingCategoryField As Integer
        
        ''' <summary>
        ''' DateFrom and DateTo are xsd:dateTime values when written. An unset field goes out as
        ''' Date.MinValue rather than being left off, because XmlSerializer always writes
        ''' non-nullable value types.
        ''' </summary>
        Private dateFromField As Date
        
        Private dateToField As Date
        
        Private poolHeatField As Boolean
        
        ''' <summary>
        ''' The tax percentages are stored exactly as the service sends them, and no scaling is
        ''' applied. Whether 6 or 0.06 is meant is not settled by this class, so any tax arithmetic
        ''' must agree with the service's convention.
        ''' </summary>
        Private tax1PercentField As Decimal
        
        Private tax2PercentField As Decimal
        
        Private tax3PercentField As Decimal
        
        Private chargeTax1OnRentalField As Boolean
        
        Private chargeTax2OnRentalField As Boolean
        
        Private chargeTax3OnRentalField As Boolean
        
        Private chargeTax1OnPoolHeatField As Boolean
        
        Private chargeTax2OnPoolHeatField As Boolean
        
        Private chargeTax3OnPoolHeatField As Boolean
        
        Private chargeTax1OnCleanFeeField As Boolean
        
        Private chargeTax2OnCleanFeeField As Boolean
        
        Private chargeTax3OnCleanFeeField As Boolean
        
        Private chargeTax1OnBookingFeeField As Boolean
        
        Private chargeTax2OnBookingFeeField As Boolean
        
        Private chargeTax3OnBookingFeeField As Boolean
        
        ''' <summary>
        ''' PriceBreakdown is free text. No structure, separator or format is defined or checked
        ''' here, so code that splits it must cope with Nothing, an empty string and any layout.
        ''' </summary>
        Private priceBreakdownField As String
        
        ''' <summary>
        ''' PropertyID is 0 when the element is missing, so 0 cannot be told apart from an unset
        ''' identifier.
        ''' </summary>
        Public Property PropertyID() As Integer
            Get
                Return Me.propertyIDField
            End Get
            Set
                Me.propertyIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' USQuote is written and read as plain text with no format check. A caller must not assume
        ''' it holds a number or any particular layout.
        ''' </summary>
        Public Property USQuote() As String
            Get
                Return Me.uSQuoteField
            End Get
            Set
                Me.uSQuoteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TotalDollarsI, TaxDollars and TotalDollarsE are text, unlike the Decimal amounts further
        ''' down. They cannot be added or compared until parsed, and they are Nothing when the
        ''' response leaves them out. Parse them with a chosen culture, because the current
        ''' culture's decimal and group separators change what a string such as "1,250.50" parses
        ''' to.
        ''' </summary>
        Public Property TotalDollarsI() As String
            Get
                Return Me.totalDollarsIField
            End Get
            Set
                Me.totalDollarsIField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The class does not check that TaxDollars agrees with TotalDollarsI and TotalDollarsE.
        ''' For example, "110.00", "10.00" and "95.00" are all stored unchanged, and any consistency
        ''' test must run after parsing the three strings.
        ''' </summary>
        Public Property TaxDollars() As String
            Get
                Return Me.taxDollarsField
            End Get
            Set
                Me.taxDollarsField = value
            End Set
        End Property
        
        Public Property TotalDollarsE() As String
            Get
                Return Me.totalDollarsEField
            End Get
            Set
                Me.totalDollarsEField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MinimumNightsStay is 0 when absent, which no stay length can fail. Do not treat 0 as a
        ''' real minimum.
        ''' </summary>
        Public Property MinimumNightsStay() As Integer
            Get
                Return Me.minimumNightsStayField
            End Get
            Set
                Me.minimumNightsStayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DurationTooShort and the two disallowed-date flags default to False when absent. A
        ''' response that omits them therefore reads as acceptable, not as unknown.
        ''' </summary>
        Public Property DurationTooShort() As Boolean
            Get
                Return Me.durationTooShortField
            End Get
            Set
                Me.durationTooShortField = value
            End Set
        End Property
        
        Public Property DisallowedArrivalDate() As Boolean
            Get
                Return Me.disallowedArrivalDateField
            End Get
            Set
                Me.disallowedArrivalDateField = value
            End Set
        End Property
        
        Public Property DisallowedDepartureDate() As Boolean
            Get
                Return Me.disallowedDepartureDateField
            End Get
            Set
                Me.disallowedDepartureDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ArrivalDays is not tied to DisallowedArrivalDate or to DateFrom. The setter stores any
        ''' Integer, so the meaning of a value rests entirely on the service's response.
        ''' </summary>
        Public Property ArrivalDays() As Integer
            Get
                Return Me.arrivalDaysField
            End Get
            Set
                Me.arrivalDaysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DepartureDays is set independently of ArrivalDays. Nothing here requires either one to
        ''' be positive or to relate to the length of the DateFrom to DateTo range.
        ''' </summary>
        Public Property DepartureDays() As Integer
            Get
                Return Me.departureDaysField
            End Get
            Set
                Me.departureDaysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AgentUserID is 0 when the element is missing. As with PropertyID, a caller cannot tell a
        ''' real identifier 0 from an unset one.
        ''' </summary>
        Public Property AgentUserID() As Integer
            Get
                Return Me.agentUserIDField
            End Get
            Set
                Me.agentUserIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' NetRentalRate is stored exactly as deserialized. Nothing here relates it to FloorRate,
        ''' BaseRentalAmount or AgentRentalRate.
        ''' </summary>
        Public Property NetRentalRate() As Decimal
            Get
                Return Me.netRentalRateField
            End Get
            Set
                Me.netRentalRateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AgentRentalRate is independent of NetRentalRate. No check keeps one above or below the
        ''' other, so a caller computing a margin as AgentRentalRate minus NetRentalRate can get a
        ''' negative result.
        ''' </summary>
        Public Property AgentRentalRate() As Decimal
            Get
                Return Me.agentRentalRateField
            End Get
            Set
                Me.agentRentalRateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AgentBookingPaymentTakenBy travels as a plain Integer. Which codes are valid is neither
        ''' defined nor checked here, and a missing element reads as 0.
        ''' </summary>
        Public Property AgentBookingPaymentTakenBy() As Integer
            Get
                Return Me.agentBookingPaymentTakenByField
            End Get
            Set
                Me.agentBookingPaymentTakenByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FloorRate is a stored value only. No setter in this class keeps any rate at or above it,
        ''' so a rate of 80.00 with a FloorRate of 100.00 is accepted as sent.
        ''' </summary>
        Public Property FloorRate() As Decimal
            Get
                Return Me.floorRateField
            End Get
            Set
                Me.floorRateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TotalPriceConverted has no currency of its own. Read it together with
        ''' ConvertedCurrencyCode, which is Nothing when the response omits it.
        ''' </summary>
        Public Property TotalPriceConverted() As Decimal
            Get
                Return Me.totalPriceConvertedField
            End Get
            Set
                Me.totalPriceConvertedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A currency symbol can be shared by several currencies. ConvertedCurrencyCode is the
        ''' better choice for deciding which currency TotalPriceConverted is in, and the symbol is
        ''' better kept for display.
        ''' </summary>
        Public Property ConvertedCurrencySymbol() As String
            Get
                Return Me.convertedCurrencySymbolField
            End Get
            Set
                Me.convertedCurrencySymbolField = value
            End Set
        End Property
        
        Public Property ConvertedCurrencyName() As String
            Get
                Return Me.convertedCurrencyNameField
            End Get
            Set
                Me.convertedCurrencyNameField = value
            End Set
        End Property
        
        Public Property ConvertedCurrencyCode() As String
            Get
                Return Me.convertedCurrencyCodeField
            End Get
            Set
                Me.convertedCurrencyCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BaseRentalAmount defaults to 0 when absent. A caller that sums the base amounts
        ''' therefore silently treats a missing rental amount as free.
        ''' </summary>
        Public Property BaseRentalAmount() As Decimal
            Get
                Return Me.baseRentalAmountField
            End Get
            Set
                Me.baseRentalAmountField = value
            End Set
        End Property
        
        Public Property BaseCleaningFeeAmount() As Decimal
            Get
                Return Me.baseCleaningFeeAmountField
            End Get
            Set
                Me.baseCleaningFeeAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BaseBookingFeeAmount is taxed, if at all, according to the three ChargeTaxNOnBookingFee
        ''' flags. This class only stores the amount and the flags and never applies one to the
        ''' other.
        ''' </summary>
        Public Property BaseBookingFeeAmount() As Decimal
            Get
                Return Me.baseBookingFeeAmountField
            End Get
            Set
                Me.baseBookingFeeAmountField = value
            End Set
        End Property
        
        Public Property BasePoolHeatAmount() As Decimal
            Get
                Return Me.basePoolHeatAmountField
            End Get
            Set
                Me.basePoolHeatAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BookingCategory is an Integer code with no named values here. A missing element reads as
        ''' 0, and unknown values pass through unchecked.
        ''' </summary>
        Public Property BookingCategory() As Integer
            Get
                Return Me.bookingCategoryField
            End Get
            Set
                Me.bookingCategoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DateFrom and DateTo are non-nullable, so a missing element leaves Date.MinValue rather
        ''' than Nothing. Test for that value before treating the range as real. XmlSerializer
        ''' converts a value that carries a time-zone offset to local time when reading, which can
        ''' move it across midnight. Nothing here makes DateFrom precede DateTo.
        ''' </summary>
        Public Property DateFrom() As Date
            Get
                Return Me.dateFromField
            End Get
            Set
                Me.dateFromField = value
            End Set
        End Property
        
        Public Property DateTo() As Date
            Get
                Return Me.dateToField
            End Get
            Set
                Me.dateToField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PoolHeat and BasePoolHeatAmount are independent. The class accepts PoolHeat False with a
        ''' nonzero BasePoolHeatAmount, and the reverse, without complaint.
        ''' </summary>
        Public Property PoolHeat() As Boolean
            Get
                Return Me.poolHeatField
            End Get
            Set
                Me.poolHeatField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tax1Percent to Tax3Percent each pair with the ChargeTaxN flags below for rental, pool
        ''' heat, cleaning fee and booking fee. Each flag defaults to False, so a missing flag reads
        ''' as "tax not charged on that amount". This class holds the inputs only and computes no
        ''' tax.
        ''' </summary>
        Public Property Tax1Percent() As Decimal
            Get
                Return Me.tax1PercentField
            End Get
            Set
                Me.tax1PercentField = value
            End Set
        End Property
        
        Public Property Tax2Percent() As Decimal
            Get
                Return Me.tax2PercentField
            End Get
            Set
                Me.tax2PercentField = value
            End Set
        End Property
        
        Public Property Tax3Percent() As Decimal
            Get
                Return Me.tax3PercentField
            End Get
            Set
                Me.tax3PercentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The twelve ChargeTax flags form a grid of three taxes by four amounts: rental, pool
        ''' heat, cleaning fee and booking fee. Each flag is a separate element and setter, so
        ''' switching one never changes another.
        ''' </summary>
        Public Property ChargeTax1OnRental() As Boolean
            Get
                Return Me.chargeTax1OnRentalField
            End Get
            Set
                Me.chargeTax1OnRentalField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnRental() As Boolean
            Get
                Return Me.chargeTax2OnRentalField
            End Get
            Set
                Me.chargeTax2OnRentalField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnRental() As Boolean
            Get
                Return Me.chargeTax3OnRentalField
            End Get
            Set
                Me.chargeTax3OnRentalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The pool heat tax flags apply to BasePoolHeatAmount. Any tax computed from them is the
        ''' caller's work, since this class has no method that reads them.
        ''' </summary>
        Public Property ChargeTax1OnPoolHeat() As Boolean
            Get
                Return Me.chargeTax1OnPoolHeatField
            End Get
            Set
                Me.chargeTax1OnPoolHeatField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnPoolHeat() As Boolean
            Get
                Return Me.chargeTax2OnPoolHeatField
            End Get
            Set
                Me.chargeTax2OnPoolHeatField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnPoolHeat() As Boolean
            Get
                Return Me.chargeTax3OnPoolHeatField
            End Get
            Set
                Me.chargeTax3OnPoolHeatField = value
            End Set
        End Property
        
        Public Property ChargeTax1OnCleanFee() As Boolean
            Get
                Return Me.chargeTax1OnCleanFeeField
            End Get
            Set
                Me.chargeTax1OnCleanFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnCleanFee() As Boolean
            Get
                Return Me.chargeTax2OnCleanFeeField
            End Get
            Set
                Me.chargeTax2OnCleanFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnCleanFee() As Boolean
            Get
                Return Me.chargeTax3OnCleanFeeField
            End Get
            Set
                Me.chargeTax3OnCleanFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax1OnBookingFee() As Boolean
            Get
                Return Me.chargeTax1OnBookingFeeField
            End Get
            Set
                Me.chargeTax1OnBookingFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax2OnBookingFee() As Boolean
            Get
                Return Me.chargeTax2OnBookingFeeField
            End Get
            Set
                Me.chargeTax2OnBookingFeeField = value
            End Set
        End Property
        
        Public Property ChargeTax3OnBookingFee() As Boolean
            Get
                Return Me.chargeTax3OnBookingFeeField
            End Get
            Set
                Me.chargeTax3OnBookingFeeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PriceBreakdown is independent of every numeric member. Text in it may disagree with the
        ''' Decimal amounts, and nothing here reconciles the two.
        ''' </summary>
        Public Property PriceBreakdown() As String
            Get
                Return Me.priceBreakdownField
            End Get
            Set
                Me.priceBreakdownField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Every filter here is a non-nullable Boolean, and XmlSerializer always writes value-type
    ''' properties. A new instance therefore sends every filter as False, and the payload has no
    ''' state for "don't care" that differs from "not wanted".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sWebSearchFilter
        
        ''' <summary>
        ''' These fields back the filter properties one for one, and each is False until its setter
        ''' runs. A new sWebSearchFilter therefore asks for no feature at all.
        ''' </summary>
        Private poolHeatField As Boolean
        
        Private poolField As Boolean
        
        Private southFacingPoolField As Boolean
        
        Private conservationViewField As Boolean
        
        Private waterViewField As Boolean
        
        Private privacyFenceField As Boolean
        
        Private communalGymField As Boolean
        
        Private wiFiField As Boolean
        
        Private spaField As Boolean
        
        Private gamesRoomField As Boolean
        
        Private gasFreeField As Boolean
        
        Private bbqField As Boolean
        
        Private tvField As Boolean
        
        Private internetField As Boolean
        
        Private petsField As Boolean
        
        Private golfField As Boolean
        
        Private fireplaceField As Boolean
        
        Private smokingField As Boolean
        
        Private childamenitiesField As Boolean
        
        Private fishingField As Boolean
        
        Private nearbeachField As Boolean
        
        Private kitchenField As Boolean
        
        Private laundryField As Boolean
        
        ''' <summary>
        ''' AirCon and the features that follow are stored and sent the same way as the earlier
        ''' flags. Only their element names, taken from the property names, differ.
        ''' </summary>
        Private airConField As Boolean
        
        Private wheelChairField As Boolean
        
        Private dockField As Boolean
        
        Private freeCallsField As Boolean
        
        Private clubhouseField As Boolean
        
        Private tennisCourtsField As Boolean
        
        Private homemovieField As Boolean
        
        Private saltWaterPoolField As Boolean
        
        Private indoorJetTubField As Boolean
        
        Private toasterField As Boolean
        
        Private coffeeMakerField As Boolean
        
        Private blenderField As Boolean
        
        Private coolerField As Boolean
        
        Private beachChairsField As Boolean
        
        Private beachTowelsField As Boolean
        
        Private linensProvidedField As Boolean
        
        Private dockAccessField As Boolean
        
        Private cookwareProvidedField As Boolean
        
        Private deckField As Boolean
        
        Private patioField As Boolean
        
        Private tikiField As Boolean
        
        Private charcoalBBQField As Boolean
        
        Private waterfontField As Boolean
        
        Private interCostalField As Boolean
        
        Private walkDistToBeachField As Boolean
        
        Private deepSeaFishingField As Boolean
        
        Private cruiseField As Boolean
        
        Private jetskiField As Boolean
        
        Private nearMarinaField As Boolean
        
        Private nearShoppingField As Boolean
        
        Private nearNightLifeField As Boolean
        
        Private nearFineDiningField As Boolean
        
        Private nearbarsField As Boolean
        
        Private garageAccessField As Boolean
        
        Private nearDowntownField As Boolean
        
        Private gasgrillField As Boolean
        
        Private northFacingPoolField As Boolean
        
        Private eastFacingPoolField As Boolean
        
        Private westFacingPoolField As Boolean
        
        ''' <summary>
        ''' Being Integer, the price limits cannot hold fractional amounts, and values outside the
        ''' Integer range fail when the XML is read.
        ''' </summary>
        Private lowerPriceLimitField As Integer
        
        Private upperPriceLimitField As Integer
        
        Private gatedCommunityField As Boolean
        
        Private bunkBedsField As Boolean
        
        Private nearThemeParksField As Boolean
        
        ''' <summary>
        ''' This PoolHeat is unrelated to strucQuoteResults.PoolHeat. The two classes map to
        ''' different XML types, so the shared element name causes no clash.
        ''' </summary>
        Public Property PoolHeat() As Boolean
            Get
                Return Me.poolHeatField
            End Get
            Set
                Me.poolHeatField = value
            End Set
        End Property
        
        Public Property Pool() As Boolean
            Get
                Return Me.poolField
            End Get
            Set
                Me.poolField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The four facing-pool flags (SouthFacingPool, NorthFacingPool, EastFacingPool and
        ''' WestFacingPool) are independent. Nothing stops several from being True at once, or any
        ''' of them being True while Pool is False.
        ''' </summary>
        Public Property SouthFacingPool() As Boolean
            Get
                Return Me.southFacingPoolField
            End Get
            Set
                Me.southFacingPoolField = value
            End Set
        End Property
        
        Public Property ConservationView() As Boolean
            Get
                Return Me.conservationViewField
            End Get
            Set
                Me.conservationViewField = value
            End Set
        End Property
        
        Public Property WaterView() As Boolean
            Get
                Return Me.waterViewField
            End Get
            Set
                Me.waterViewField = value
            End Set
        End Property
        
        Public Property PrivacyFence() As Boolean
            Get
                Return Me.privacyFenceField
            End Get
            Set
                Me.privacyFenceField = value
            End Set
        End Property
        
        Public Property CommunalGym() As Boolean
            Get
                Return Me.communalGymField
            End Get
            Set
                Me.communalGymField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WiFi and internet are separate elements. Setting one does not set the other.
        ''' </summary>
        Public Property WiFi() As Boolean
            Get
                Return Me.wiFiField
            End Get
            Set
                Me.wiFiField = value
            End Set
        End Property
        
        Public Property Spa() As Boolean
            Get
                Return Me.spaField
            End Get
            Set
                Me.spaField = value
            End Set
        End Property
        
        Public Property GamesRoom() As Boolean
            Get
                Return Me.gamesRoomField
            End Get
            Set
                Me.gamesRoomField = value
            End Set
        End Property
        
        ''' <summary>
        ''' GasFree and gasgrill can both be True. The class does not reject combinations that
        ''' contradict each other.
        ''' </summary>
        Public Property GasFree() As Boolean
            Get
                Return Me.gasFreeField
            End Get
            Set
                Me.gasFreeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer takes element names from these property names exactly as written, and XML
        ''' names are case-sensitive. Renaming bbq, internet, pets or any other lower-case member
        ''' here changes the element the service must send. XmlSerializer skips elements it does not
        ''' recognise, so the renamed filter would quietly stay False instead of failing.
        ''' </summary>
        Public Property bbq() As Boolean
            Get
                Return Me.bbqField
            End Get
            Set
                Me.bbqField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element for this property is named TV in capitals, while neighbouring names such as
        ''' bbq and internet are lower case. Case must match exactly on both sides.
        ''' </summary>
        Public Property TV() As Boolean
            Get
                Return Me.tvField
            End Get
            Set
                Me.tvField = value
            End Set
        End Property
        
        Public Property internet() As Boolean
            Get
                Return Me.internetField
            End Get
            Set
                Me.internetField = value
            End Set
        End Property
        
        Public Property pets() As Boolean
            Get
                Return Me.petsField
            End Get
            Set
                Me.petsField = value
            End Set
        End Property
        
        Public Property golf() As Boolean
            Get
                Return Me.golfField
            End Get
            Set
                Me.golfField = value
            End Set
        End Property
        
        Public Property fireplace() As Boolean
            Get
                Return Me.fireplaceField
            End Get
            Set
                Me.fireplaceField = value
            End Set
        End Property
        
        Public Property smoking() As Boolean
            Get
                Return Me.smokingField
            End Get
            Set
                Me.smokingField = value
            End Set
        End Property
        
        Public Property childamenities() As Boolean
            Get
                Return Me.childamenitiesField
            End Get
            Set
                Me.childamenitiesField = value
            End Set
        End Property
        
        Public Property fishing() As Boolean
            Get
                Return Me.fishingField
            End Get
            Set
                Me.fishingField = value
            End Set
        End Property
        
        Public Property nearbeach() As Boolean
            Get
                Return Me.nearbeachField
            End Get
            Set
                Me.nearbeachField = value
            End Set
        End Property
        
        Public Property kitchen() As Boolean
            Get
                Return Me.kitchenField
            End Get
            Set
                Me.kitchenField = value
            End Set
        End Property
        
        Public Property laundry() As Boolean
            Get
                Return Me.laundryField
            End Get
            Set
                Me.laundryField = value
            End Set
        End Property
        
        Public Property AirCon() As Boolean
            Get
                Return Me.airConField
            End Get
            Set
                Me.airConField = value
            End Set
        End Property
        
        Public Property WheelChair() As Boolean
            Get
                Return Me.wheelChairField
            End Get
            Set
                Me.wheelChairField = value
            End Set
        End Property
        
        ''' <summary>
        ''' dock and DockAccess are distinct properties with distinct element names. Each is sent
        ''' separately.
        ''' </summary>
        Public Property dock() As Boolean
            Get
                Return Me.dockField
            End Get
            Set
                Me.dockField = value
            End Set
        End Property
        
        Public Property FreeCalls() As Boolean
            Get
                Return Me.freeCallsField
            End Get
            Set
                Me.freeCallsField = value
            End Set
        End Property
        
        Public Property clubhouse() As Boolean
            Get
                Return Me.clubhouseField
            End Get
            Set
                Me.clubhouseField = value
            End Set
        End Property
        
        Public Property TennisCourts() As Boolean
            Get
                Return Me.tennisCourtsField
            End Get
            Set
                Me.tennisCourtsField = value
            End Set
        End Property
        
        Public Property homemovie() As Boolean
            Get
                Return Me.homemovieField
            End Get
            Set
                Me.homemovieField = value
            End Set
        End Property
        
        Public Property SaltWaterPool() As Boolean
            Get
                Return Me.saltWaterPoolField
            End Get
            Set
                Me.saltWaterPoolField = value
            End Set
        End Property
        
        Public Property IndoorJetTub() As Boolean
            Get
                Return Me.indoorJetTubField
            End Get
            Set
                Me.indoorJetTubField = value
            End Set
        End Property
        
        Public Property toaster() As Boolean
            Get
                Return Me.toasterField
            End Get
            Set
                Me.toasterField = value
            End Set
        End Property
        
        Public Property CoffeeMaker() As Boolean
            Get
                Return Me.coffeeMakerField
            End Get
            Set
                Me.coffeeMakerField = value
            End Set
        End Property
        
        Public Property blender() As Boolean
            Get
                Return Me.blenderField
            End Get
            Set
                Me.blenderField = value
            End Set
        End Property
        
        Public Property cooler() As Boolean
            Get
                Return Me.coolerField
            End Get
            Set
                Me.coolerField = value
            End Set
        End Property
        
        Public Property BeachChairs() As Boolean
            Get
                Return Me.beachChairsField
            End Get
            Set
                Me.beachChairsField = value
            End Set
        End Property
        
        Public Property BeachTowels() As Boolean
            Get
                Return Me.beachTowelsField
            End Get
            Set
                Me.beachTowelsField = value
            End Set
        End Property
        
        Public Property LinensProvided() As Boolean
            Get
                Return Me.linensProvidedField
            End Get
            Set
                Me.linensProvidedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DockAccess is independent of dock. A request may carry either one, both, or neither as
        ''' True.
        ''' </summary>
        Public Property DockAccess() As Boolean
            Get
                Return Me.dockAccessField
            End Get
            Set
                Me.dockAccessField = value
            End Set
        End Property
        
        Public Property CookwareProvided() As Boolean
            Get
                Return Me.cookwareProvidedField
            End Get
            Set
                Me.cookwareProvidedField = value
            End Set
        End Property
        
        Public Property deck() As Boolean
            Get
                Return Me.deckField
            End Get
            Set
                Me.deckField = value
            End Set
        End Property
        
        Public Property patio() As Boolean
            Get
                Return Me.patioField
            End Get
            Set
                Me.patioField = value
            End Set
        End Property
        
        Public Property tiki() As Boolean
            Get
                Return Me.tikiField
            End Get
            Set
                Me.tikiField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CharcoalBBQ, bbq and gasgrill are three separate flags, with no grouping or precedence
        ''' between them in this class.
        ''' </summary>
        Public Property CharcoalBBQ() As Boolean
            Get
                Return Me.charcoalBBQField
            End Get
            Set
                Me.charcoalBBQField = value
            End Set
        End Property
        
        Public Property waterfont() As Boolean
            Get
                Return Me.waterfontField
            End Get
            Set
                Me.waterfontField = value
            End Set
        End Property
        
        Public Property InterCostal() As Boolean
            Get
                Return Me.interCostalField
            End Get
            Set
                Me.interCostalField = value
            End Set
        End Property
        
        Public Property walkDistToBeach() As Boolean
            Get
                Return Me.walkDistToBeachField
            End Get
            Set
                Me.walkDistToBeachField = value
            End Set
        End Property
        
        Public Property deepSeaFishing() As Boolean
            Get
                Return Me.deepSeaFishingField
            End Get
            Set
                Me.deepSeaFishingField = value
            End Set
        End Property
        
        Public Property cruise() As Boolean
            Get
                Return Me.cruiseField
            End Get
            Set
                Me.cruiseField = value
            End Set
        End Property
        
        Public Property jetski() As Boolean
            Get
                Return Me.jetskiField
            End Get
            Set
                Me.jetskiField = value
            End Set
        End Property
        
        Public Property NearMarina() As Boolean
            Get
                Return Me.nearMarinaField
            End Get
            Set
                Me.nearMarinaField = value
            End Set
        End Property
        
        Public Property NearShopping() As Boolean
            Get
                Return Me.nearShoppingField
            End Get
            Set
                Me.nearShoppingField = value
            End Set
        End Property
        
        Public Property NearNightLife() As Boolean
            Get
                Return Me.nearNightLifeField
            End Get
            Set
                Me.nearNightLifeField = value
            End Set
        End Property
        
        Public Property NearFineDining() As Boolean
            Get
                Return Me.nearFineDiningField
            End Get
            Set
                Me.nearFineDiningField = value
            End Set
        End Property
        
        Public Property nearbars() As Boolean
            Get
                Return Me.nearbarsField
            End Get
            Set
                Me.nearbarsField = value
            End Set
        End Property
        
        Public Property GarageAccess() As Boolean
            Get
                Return Me.garageAccessField
            End Get
            Set
                Me.garageAccessField = value
            End Set
        End Property
        
        Public Property NearDowntown() As Boolean
            Get
                Return Me.nearDowntownField
            End Get
            Set
                Me.nearDowntownField = value
            End Set
        End Property
        
        ''' <summary>
        ''' gasgrill uses a lower-case element name like bbq, so the same exact-spelling rule
        ''' applies when the service or this class changes.
        ''' </summary>
        Public Property gasgrill() As Boolean
            Get
                Return Me.gasgrillField
            End Get
            Set
                Me.gasgrillField = value
            End Set
        End Property
        
        ''' <summary>
        ''' NorthFacingPool, EastFacingPool and WestFacingPool are declared later than
        ''' SouthFacingPool and far from it. Any code that sets all four must name each property
        ''' explicitly.
        ''' </summary>
        Public Property NorthFacingPool() As Boolean
            Get
                Return Me.northFacingPoolField
            End Get
            Set
                Me.northFacingPoolField = value
            End Set
        End Property
        
        Public Property EastFacingPool() As Boolean
            Get
                Return Me.eastFacingPoolField
            End Get
            Set
                Me.eastFacingPoolField = value
            End Set
        End Property
        
        Public Property WestFacingPool() As Boolean
            Get
                Return Me.westFacingPoolField
            End Get
            Set
                Me.westFacingPoolField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The price limits are whole numbers that default to 0, so the payload cannot tell "no
        ''' limit" from a limit of 0. Nothing in this class keeps lowerPriceLimit at or below
        ''' UpperPriceLimit.
        ''' </summary>
        Public Property lowerPriceLimit() As Integer
            Get
                Return Me.lowerPriceLimitField
            End Get
            Set
                Me.lowerPriceLimitField = value
            End Set
        End Property
        
        Public Property UpperPriceLimit() As Integer
            Get
                Return Me.upperPriceLimitField
            End Get
            Set
                Me.upperPriceLimitField = value
            End Set
        End Property
        
        ''' <summary>
        ''' GatedCommunity, BunkBeds and NearThemeParks behave like the other flags. Each is always
        ''' written, and False means "not requested".
        ''' </summary>
        Public Property GatedCommunity() As Boolean
            Get
                Return Me.gatedCommunityField
            End Get
            Set
                Me.gatedCommunityField = value
            End Set
        End Property
        
        Public Property BunkBeds() As Boolean
            Get
                Return Me.bunkBedsField
            End Get
            Set
                Me.bunkBedsField = value
            End Set
        End Property
        
        Public Property NearThemeParks() As Boolean
            Get
                Return Me.nearThemeParksField
            End Get
            Set
                Me.nearThemeParksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Because XmlTypeAttribute sets only the namespace, each class's XML type name is its own
    ''' class name. Renaming the class therefore changes the type name on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucAgentLogon
        
        ''' <summary>
        ''' AgentContactID is 0 when the element is absent, and SQL is Nothing in the same case.
        ''' </summary>
        Private agentContactIDField As Integer
        
        ''' <summary>
        ''' SQL is held as an opaque string. This class does not parse, run or check it, and only
        ''' stores whatever is assigned.
        ''' </summary>
        Private sQLField As String
        
        Public Property AgentContactID() As Integer
            Get
                Return Me.agentContactIDField
            End Get
            Set
                Me.agentContactIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter accepts any string, including Nothing and an empty string. Callers must
        ''' handle both before using the value.
        ''' </summary>
        Public Property SQL() As String
            Get
                Return Me.sQLField
            End Get
            Set
                Me.sQLField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' strucScheduleA groups a DataSet of rows with four Decimal totals and a contact-details
    ''' object. The class only stores them and computes nothing from them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucScheduleA
        
        ''' <summary>
        ''' This DataSet property carries its schema and rows inside the message, so its tables and
        ''' columns are whatever the service sends. Code reading it must check that a table or
        ''' column exists before indexing it, and must handle Nothing when the element is absent.
        ''' </summary>
        Private dsField As System.Data.DataSet
        
        ''' <summary>
        ''' TotalTaxCollected, CollectionAllowance and TotalTaxDue are three separate values. This
        ''' class does not derive one from the others or check that they agree.
        ''' </summary>
        Private totalTaxCollectedField As Decimal
        
        Private collectionAllowanceField As Decimal
        
        Private totalTaxDueField As Decimal
        
        ''' <summary>
        ''' TouristTaxRate is stored as sent, and no scaling is applied. Nothing here multiplies it
        ''' against TotalTaxCollected or any row of ds.
        ''' </summary>
        Private touristTaxRateField As Decimal
        
        ''' <summary>
        ''' MCDetails is a reference type and stays Nothing when the response leaves it out, so
        ''' check it before reading its members.
        ''' </summary>
        Private mCDetailsField As strucMCContactDetails
        
        ''' <summary>
        ''' The setter stores the given DataSet reference and does not copy it. A DataSet assigned
        ''' here and then changed elsewhere is changed here too.
        ''' </summary>
        Public Property ds() As System.Data.DataSet
            Get
                Return Me.dsField
            End Get
            Set
                Me.dsField = value
            End Set
        End Property
        
        Public Property TotalTaxCollected() As Decimal
            Get
                Return Me.totalTaxCollectedField
            End Get
            Set
                Me.totalTaxCollectedField = value
            End Set
        End Property
        
        Public Property CollectionAllowance() As Decimal
            Get
                Return Me.collectionAllowanceField
            End Get
            Set
                Me.collectionAllowanceField = value
            End Set
        End Property
        
        Public Property TotalTaxDue() As Decimal
            Get
                Return Me.totalTaxDueField
            End Get
            Set
                Me.totalTaxDueField = value
            End Set
        End Property
        
        Public Property TouristTaxRate() As Decimal
            Get
                Return Me.touristTaxRateField
            End Get
            Set
                Me.touristTaxRateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MCDetails stores the reference it is given, so changes made through any other reference
        ''' to the same object show up here as well.
        ''' </summary>
        Public Property MCDetails() As strucMCContactDetails
            Get
                Return Me.mCDetailsField
            End Get
            Set
                Me.mCDetailsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' SecureVersionDetails combines two enum values with an expiry date and two property counts.
    ''' Each member is set on its own, and none is derived from another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class SecureVersionDetails
        
        ''' <summary>
        ''' XmlSerializer writes and reads enum values by member name. A name the service sends that
        ''' enumCylavioVersion does not define makes deserialization of the whole response throw.
        ''' The same holds for Version and enumVersion, so the enums must keep every name the
        ''' service can return.
        ''' </summary>
        Private cylavioVersionField As enumCylavioVersion
        
        ''' <summary>
        ''' A missing MCVersionExpiryDate leaves Date.MinValue. Any comparison with the current date
        ''' then treats it as already past.
        ''' </summary>
        Private mCVersionExpiryDateField As Date
        
        ''' <summary>
        ''' CurrentPropertyCount and MaxProperties are set independently and both default to 0.
        ''' Nothing here enforces a relation between them.
        ''' </summary>
        Private currentPropertyCountField As Integer
        
        Private maxPropertiesField As Integer
        
        Private versionField As enumVersion
        
        ''' <summary>
        ''' When writing, XmlSerializer turns the enum value into its member name. A value that
        ''' matches no defined member makes serialization throw instead of sending a number.
        ''' </summary>
        Public Property CylavioVersion() As enumCylavioVersion
            Get
                Return Me.cylavioVersionField
            End Get
            Set
                Me.cylavioVersionField = value
            End Set
        End Property
        
        Public Property MCVersionExpiryDate() As Date
            Get
                Return Me.mCVersionExpiryDateField
            End Get
            Set
                Me.mCVersionExpiryDateField = value
            End Set
        End Property
        
        Public Property CurrentPropertyCount() As Integer
            Get
                Return Me.currentPropertyCountField
            End Get
            Set
                Me.currentPropertyCountField = value
            End Set
        End Property
        
        Public Property MaxProperties() As Integer
            Get
                Return Me.maxPropertiesField
            End Get
            Set
                Me.maxPropertiesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A new instance holds the enum's zero value in Version and CylavioVersion. If enumVersion
        ''' defines no member for zero, writing an object whose Version was never set fails.
        ''' </summary>
        Public Property Version() As enumVersion
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' strucCurrency carries the three parts of one currency's description as plain strings, with
    ''' no lookup or validation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucCurrency
        
        ''' <summary>
        ''' Symbol, name and code arrive as separate strings, and any of them can be Nothing on its
        ''' own. Do not assume that having one means the others are present.
        ''' </summary>
        Private c1SymbolField As String
        
        Private c1NameField As String
        
        Private c1CodeField As String
        
        ''' <summary>
        ''' C1Symbol, C1Name and C1Code are free text. Nothing here checks that the code has a
        ''' particular length or matches the symbol.
        ''' </summary>
        Public Property C1Symbol() As String
            Get
                Return Me.c1SymbolField
            End Get
            Set
                Me.c1SymbolField = value
            End Set
        End Property
        
        Public Property C1Name() As String
            Get
                Return Me.c1NameField
            End Get
            Set
                Me.c1NameField = value
            End Set
        End Property
        
        Public Property C1Code() As String
            Get
                Return Me.c1CodeField
            End Get
            Set
                Me.c1CodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' sCutBookings names one booking and the two property identifiers it refers to, and holds no
    ''' dates or amounts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sCutBookings
        
        ''' <summary>
        ''' All three identifiers default to 0 when absent. Nothing here requires OldPropertyID and
        ''' NewPropertyID to differ.
        ''' </summary>
        Private bookingIDField As Integer
        
        Private oldPropertyIDField As Integer
        
        Private newPropertyIDField As Integer
        
        ''' <summary>
        ''' BookingID is stored as sent. A caller cannot tell 0 from a missing element, the same as
        ''' with the other identifiers.
        ''' </summary>
        Public Property BookingID() As Integer
            Get
                Return Me.bookingIDField
            End Get
            Set
                Me.bookingIDField = value
            End Set
        End Property
        
        Public Property OldPropertyID() As Integer
            Get
                Return Me.oldPropertyIDField
            End Get
            Set
                Me.oldPropertyIDField = value
            End Set
        End Property
        
        Public Property NewPropertyID() As Integer
            Get
                Return Me.newPropertyIDField
            End Get
            Set
                Me.newPropertyIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Each strucGuestList instance holds a single guest name and age. Several guests need several
    ''' instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucGuestList
        
        ''' <summary>
        ''' GuestName is Nothing when absent. It is not trimmed or checked for emptiness here.
        ''' </summary>
        Private guestNameField As String
        
        ''' <summary>
        ''' GuestAge is text, not a number. Parse it before any comparison, and expect Nothing or an
        ''' empty string.
        ''' </summary>
        Private guestAgeField As String
        
        ''' <summary>
        ''' The setter stores the name exactly as given, with any surrounding whitespace kept.
        ''' </summary>
        Public Property GuestName() As String
            Get
                Return Me.guestNameField
            End Get
            Set
                Me.guestNameField = value
            End Set
        End Property
        
        Public Property GuestAge() As String
            Get
                Return Me.guestAgeField
            End Get
            Set
                Me.guestAgeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' strucEscrowReportHeaders carries the text pieces and logo address used to head an escrow
    ''' report, and formats none of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucEscrowReportHeaders
        
        ''' <summary>
        ''' All four values are strings that stay Nothing when the service omits them. Check each
        ''' one before building a report from it.
        ''' </summary>
        Private logoURLField As String
        
        Private headerTextField As String
        
        Private footerTextField As String
        
        Private ownerNameAddressField As String
        
        ''' <summary>
        ''' LogoURL is a plain String, not a Uri. Nothing here checks that it is well formed or
        ''' absolute, so a caller must parse it before use.
        ''' </summary>
        Public Property LogoURL() As String
            Get
                Return Me.logoURLField
            End Get
            Set
                Me.logoURLField = value
            End Set
        End Property
        
        Public Property HeaderText() As String
            Get
                Return Me.headerTextField
            End Get
            Set
                Me.headerTextField = value
            End Set
        End Property
        
        Public Property FooterText() As String
            Get
                Return Me.footerTextField
            End Get
            Set
                Me.footerTextField = value
            End Set
        End Property
        
        Public Property OwnerNameAddress() As String
            Get
                Return Me.ownerNameAddressField
            End Get
            Set
                Me.ownerNameAddressField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' strucEscrowAccount holds a statement's balances, dates, rows and an error text together. All
    ''' of them are set independently by the deserializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucEscrowAccount
        
        ''' <summary>
        ''' Balance, OpeningBalance and EndingBalance are set independently. Nothing here keeps them
        ''' consistent with each other or with the rows of EscrowAccount.
        ''' </summary>
        Private balanceField As Decimal
        
        Private openingBalanceField As Decimal
        
        Private endingBalanceField As Decimal
        
        ''' <summary>
        ''' MonthEndDate is Date.MinValue when the element is absent. Test for that value before
        ''' printing it as a statement date.
        ''' </summary>
        Private monthEndDateField As Date
        
        ''' <summary>
        ''' EscrowAccount is a DataSet whose schema travels with the data, so its table and column
        ''' names are whatever the service sends. Index into it only after checking they exist, and
        ''' handle Nothing when the element is missing.
        ''' </summary>
        Private escrowAccountField As System.Data.DataSet
        
        Private errorMessageField As String
        
        Private annualReportStartDateField As Date
        
        Private annualReportEndDateField As Date
        
        ''' <summary>
        ''' ShowAmountToOwnerOnStatement defaults to False. A response that omits it hides the
        ''' amount, the same as one that sets it to false.
        ''' </summary>
        Private showAmountToOwnerOnStatementField As Boolean
        
        ''' <summary>
        ''' Balance is stored as sent. Nothing here computes it from OpeningBalance plus movements
        ''' in the EscrowAccount rows.
        ''' </summary>
        Public Property Balance() As Decimal
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        Public Property OpeningBalance() As Decimal
            Get
                Return Me.openingBalanceField
            End Get
            Set
                Me.openingBalanceField = value
            End Set
        End Property
        
        Public Property EndingBalance() As Decimal
            Get
                Return Me.endingBalanceField
            End Get
            Set
                Me.endingBalanceField = value
            End Set
        End Property
        
        Public Property MonthEndDate() As Date
            Get
                Return Me.monthEndDateField
            End Get
            Set
                Me.monthEndDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps the DataSet reference it receives and makes no copy. Edits to the
        ''' DataSet after assignment are visible through this property.
        ''' </summary>
        Public Property EscrowAccount() As System.Data.DataSet
            Get
                Return Me.escrowAccountField
            End Get
            Set
                Me.escrowAccountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ErrorMessage is Nothing when the element is absent and may also arrive empty. Check for
        ''' both before deciding the statement loaded without error.
        ''' </summary>
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The annual report dates default to Date.MinValue when absent, and nothing here keeps the
        ''' start at or before the end.
        ''' </summary>
        Public Property AnnualReportStartDate() As Date
            Get
                Return Me.annualReportStartDateField
            End Get
            Set
                Me.annualReportStartDateField = value
            End Set
        End Property
        
        Public Property AnnualReportEndDate() As Date
            Get
                Return Me.annualReportEndDateField
            End Get
            Set
                Me.annualReportEndDateField = value
            End Set
        End Property
        
        Public Property ShowAmountToOwnerOnStatement() As Boolean
            Get
                Return Me.showAmountToOwnerOnStatementField
            End Get
            Set
                Me.showAmountToOwnerOnStatementField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' strucAvailabilityResult reports three availability flags and a suggested arrival and
    ''' departure pair. The class stores them and decides nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucAvailabilityResult
        
        ''' <summary>
        ''' Each flag defaults to False when absent, so a response that omits Availability reads the
        ''' same as one that reports no availability.
        ''' </summary>
        Private calendarField As Boolean
        
        Private availabilityField As Boolean
        
        Private exactAvailabilityField As Boolean
        
        ''' <summary>
        ''' The closest arrival and departure dates are independent fields. Nothing here keeps the
        ''' arrival before the departure.
        ''' </summary>
        Private closestAvailableArriveField As Date
        
        Private closestAvailableDepartField As Date
        
        Public Property Calendar() As Boolean
            Get
                Return Me.calendarField
            End Get
            Set
                Me.calendarField = value
            End Set
        End Property
        
        Public Property Availability() As Boolean
            Get
                Return Me.availabilityField
            End Get
            Set
                Me.availabilityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ExactAvailability is not tied to Availability. The class accepts ExactAvailability True
        ''' with Availability False, so a caller must decide how to read that combination.
        ''' </summary>
        Public Property ExactAvailability() As Boolean
            Get
                Return Me.exactAvailabilityField
            End Get
            Set
                Me.exactAvailabilityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ClosestAvailableArrive and ClosestAvailableDepart are non-nullable. When the service
        ''' sends none they hold Date.MinValue, so test for that value before showing them as a
        ''' suggestion.
        ''' </summary>
        Public Property ClosestAvailableArrive() As Date
            Get
                Return Me.closestAvailableArriveField
            End Get
            Set
                Me.closestAvailableArriveField = value
            End Set
        End Property
        
        Public Property ClosestAvailableDepart() As Date
            Get
                Return Me.closestAvailableDepartField
            End Get
            Set
                Me.closestAvailableDepartField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' strucRateSetDetails holds one rate set's identifier, factors and calculation switches. This
    ''' class only stores those inputs and performs no rate calculation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucRateSetDetails
        
        ''' <summary>
        ''' Owner, UseDailyFloorRates, IncludesTax and the other switches default to False when the
        ''' response omits them. A missing switch therefore cannot be told apart from one the
        ''' service turned off.
        ''' </summary>
        Private ownerField As Boolean
        
        Private rateSetIDField As Integer
        
        ''' <summary>
        ''' AgentDailyMarkup is a Decimal stored as sent. Whether it is added or multiplied is
        ''' decided by whatever code reads it, not here.
        ''' </summary>
        Private agentDailyMarkupField As Decimal
        
        Private agentRateFactorField As Decimal
        
        Private useDailyFloorRatesField As Boolean
        
        Private includesTaxField As Boolean
        
        Private dailyWeeklyMonthlyField As Integer
        
        Private cylavioPercentageField As Decimal
        
        Private includeMandatoryExtrasField As Boolean
        
        Private daysInMonthField As Integer
        
        Private basedOnArrivalDateBandOnlyField As Boolean
        
        Private combinationMonthlyCalcsField As Boolean
        
        Public Property Owner() As Boolean
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RateSetID defaults to 0 when absent. As with other identifiers, 0 cannot be told apart
        ''' from a missing value.
        ''' </summary>
        Public Property RateSetID() As Integer
            Get
                Return Me.rateSetIDField
            End Get
            Set
                Me.rateSetIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AgentDailyMarkup is independent of AgentRateFactor. Both can be nonzero at once, and
        ''' nothing here says which one applies first.
        ''' </summary>
        Public Property AgentDailyMarkup() As Decimal
            Get
                Return Me.agentDailyMarkupField
            End Get
            Set
                Me.agentDailyMarkupField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AgentRateFactor and CylavioPercentage default to 0 when absent. A multiplication by
        ''' either then yields 0 instead of failing, which can hide a missing value.
        ''' </summary>
        Public Property AgentRateFactor() As Decimal
            Get
                Return Me.agentRateFactorField
            End Get
            Set
                Me.agentRateFactorField = value
            End Set
        End Property
        
        Public Property UseDailyFloorRates() As Boolean
            Get
                Return Me.useDailyFloorRatesField
            End Get
            Set
                Me.useDailyFloorRatesField = value
            End Set
        End Property
        
        Public Property IncludesTax() As Boolean
            Get
                Return Me.includesTaxField
            End Get
            Set
                Me.includesTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DailyWeeklyMonthly travels as a plain Integer. Which values are valid is not defined or
        ''' checked here.
        ''' </summary>
        Public Property DailyWeeklyMonthly() As Integer
            Get
                Return Me.dailyWeeklyMonthlyField
            End Get
            Set
                Me.dailyWeeklyMonthlyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CylavioPercentage is stored with no scaling. A value of 10 and a value of 0.10 are both
        ''' accepted as they stand, so callers must share the service's convention.
        ''' </summary>
        Public Property CylavioPercentage() As Decimal
            Get
                Return Me.cylavioPercentageField
            End Get
            Set
                Me.cylavioPercentageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IncludeMandatoryExtras, like the other switches, is always written. A new instance
        ''' therefore sends False unless the caller sets it.
        ''' </summary>
        Public Property IncludeMandatoryExtras() As Boolean
            Get
                Return Me.includeMandatoryExtrasField
            End Get
            Set
                Me.includeMandatoryExtrasField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DaysInMonth defaults to 0 when the element is absent. Integer and Decimal division by 0
        ''' throw DivideByZeroException, so any caller that divides by this value must check it
        ''' first.
        ''' </summary>
        Public Property DaysInMonth() As Integer
            Get
                Return Me.daysInMonthField
            End Get
            Set
                Me.daysInMonthField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BasedOnArrivalDateBandOnly is stored but not acted on here. Any effect it has on how a
        ''' stay's nights are priced lies in the code that reads it.
        ''' </summary>
        Public Property BasedOnArrivalDateBandOnly() As Boolean
            Get
                Return Me.basedOnArrivalDateBandOnlyField
            End Get
            Set
                Me.basedOnArrivalDateBandOnlyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CombinationMonthlyCalcs is independent of DailyWeeklyMonthly and DaysInMonth. The class
        ''' does not check that the switch fits either value.
        ''' </summary>
        Public Property CombinationMonthlyCalcs() As Boolean
            Get
                Return Me.combinationMonthlyCalcsField
            End Get
            Set
                Me.combinationMonthlyCalcsField = value
            End Set
        End Property
    End Class
    
End Namespace
