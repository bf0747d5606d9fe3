' Stands in for the Cylavio web service: the result and parameter types of the Bookings job area's
' operations, with only the members the service fills or reads, in the XML shape of 001_PelveNex's
' proxy classes.
Imports System.Xml.Serialization

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucAvailabilityResult
    Public Calendar As Boolean
    Public Availability As Boolean
    Public ExactAvailability As Boolean
    Public ClosestAvailableArrive As Date
    Public ClosestAvailableDepart As Date
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucGuestList
    Public GuestName As String
    Public GuestAge As String
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum eGuestPaymentMethod
    CreditCard
    Check
    Cash
    Wire
    Other
    NotSpecified
End Enum

<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum ePaymentType
    Payment
    SecurityDeposit
    OwnerPayment
End Enum

<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum eBookingType
    NativeBooking
    AgentBooking
    OutboundBooking
End Enum

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class sTaxNames
    Public Tax1 As String
    Public Tax2 As String
    Public Tax3 As String
End Class

''' <summary>
''' A booking or quote with its charges, taxes, extras and payments (the Total Booking Summary).
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Class sBookingRateDetails
    Public BookingID As Integer
    Public AgentBookingRef As String
    Public MCUserID As Integer
    Public Cancelled As Boolean
    Public GuestName As String
    Public GuestAddress As String
    Public GuestEmail As String
    Public GuestTelephone As String
    Public NumGuests As Integer
    Public BookingComments As String
    Public PropertyName As String
    Public PropertyID As Integer
    Public LBC As String
    Public Bedrooms As Integer
    Public Sleeps As Integer
    Public BookingType As eBookingType
    Public BookingAgentUserID As Integer
    Public OwnerUserID As Integer
    Public MCCommissionPercent As Decimal
    Public UseCalculatedMCCommission As Boolean
    Public MCCommission As Decimal
    Public BookingCategoryCode As String
    Public BookingCategoryDescription As String
    Public BookingCategoryID As Integer
    Public TaxExempt As Boolean
    Public OwnerBooking As Boolean
    Public DateFrom As String
    Public DateTo As String
    Public dtDateFrom As Date
    Public dtDateTo As Date
    Public Nights As Integer
    Public EarlyCheckin As Boolean
    Public LateCheckout As Boolean
    Public ArrivalInfo As String
    Public DepartureInfo As String
    Public ArrivalTime As String
    Public DepartureTime As String
    Public Tax1Percent As Decimal
    Public Tax2Percent As Decimal
    Public Tax3Percent As Decimal
    Public TotalTaxPercent As Decimal
    Public AppointmentType As Integer
    Public dsBookingRateDetails As DataSet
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
    Public BaseRentalAmount As Decimal
    Public BaseCleaningFeeAmount As Decimal
    Public BaseBookingFeeAmount As Decimal
    Public PoolHeat As Boolean
    Public BasePoolHeatAmount As Decimal
    Public GrandTotalExcludingTax As Decimal
    Public GrandTotalTax1Amount As Decimal
    Public GrandTotalTax2Amount As Decimal
    Public GrandTotalTax3Amount As Decimal
    Public GrandTotalTaxAmount As Decimal
    Public GrandTotalIncludingTax As Decimal
    Public TaxLabels As sTaxNames
    Public dsExtras As DataSet
    Public ExtrasTotalExcludingTax As Decimal
    Public ExtrasTotalIncludingTax As Decimal
    Public TotalPaymentReceived As Decimal
    Public BalanceDue As Decimal
    Public BalanceDueDate As Date
    Public CurrencyCode As String
    Public CurrencySymbol As String
    Public CurrencyName As String
    Public CanMCEditBooking As Boolean
    Public DatesAvailable As Boolean
    Public Tentitive As Boolean
    Public TentitiveExpireDate As Date
    Public AOACategory As Integer
    Public WebPropertyName As String
    Public PropertyAddress As String
    Public PropertyTelephone As String
    Public PropertyArrivalDepartureDetails As String
    Public GC As String
    Public AC As String
    Public WiFiName As String
    Public WiFiCode As String
    Public XCO As Decimal
    Public YCO As Decimal
    Public MCContactDetails As strucMCContactDetails
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class sAddBookingSettings
    Public DS As DataSet
    Public PropertyAOACategory As Integer
End Class
