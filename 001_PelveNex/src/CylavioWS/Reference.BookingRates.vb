' Defines the data shapes that carry one booking's full rate breakdown between this program and a
' web service. sBookingRateDetails covers guest, property, commission, tax, extras, payment and
' currency values. It holds a strucMCContactDetails for each of two contact blocks and an
' sTaxNames for the three tax labels. Every type here only stores values: no property computes,
' validates or links one value to another, so totals, dates and flags are exactly what the
' deserializer or a caller last assigned. The XmlType attributes place each class in the service's
' XML namespace for XmlSerializer, so public property names and types define the XML exchanged.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' Holds one booking's rate and payment figures as a flat set of properties whose only
    ''' behaviour is get and set. A caller that changes a base amount, a percentage or a date must
    ''' also update every dependent tax, total and count itself. The attributes mark the class
    ''' serializable, make the debugger step over its accessors, open it in code view and set its
    ''' XML type namespace. XmlSerializer builds instances through the implicit parameterless
    ''' constructor, so adding a constructor with parameters without also declaring a parameterless
    ''' one would stop deserialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sBookingRateDetails
        
        ''' <summary>
        ''' Backing fields keep their language defaults until assigned. Numeric fields start at 0,
        ''' Boolean at False, Date at Date.MinValue, enums at their zero value, and String, DataSet
        ''' and class-typed fields at Nothing. Formatters driven by SerializableAttribute record
        ''' these private field names, so renaming a field changes that serialized form even though
        ''' XmlSerializer output, which follows the public properties, stays the same.
        ''' </summary>
        Private bookingIDField As Integer
        
        Private agentBookingRefField As String
        
        Private originalBookingRefField As String
        
        Private mCUserIDField As Integer
        
        Private cancelledField As Boolean
        
        Private guestNameField As String
        
        Private guestAddressField As String
        
        Private guestEmailField As String
        
        Private guestTelephoneField As String
        
        Private numGuestsField As Integer
        
        Private bookingCommentsField As String
        
        Private logoImageURLField As String
        
        Private ownerPropertyNameField As String
        
        Private propertyNameField As String
        
        Private webPropertyNameField As String
        
        Private propertyArrivalDepartureDetailsField As String
        
        Private propertyIDField As Integer
        
        Private propertyAddressField As String
        
        Private propertyTelephoneField As String
        
        Private lBCField As String
        
        Private acField As String
        
        Private gcField As String
        
        Private bedroomsField As Integer
        
        Private sleepsField As Integer
        
        Private wiFiNameField As String
        
        Private wiFiCodeField As String
        
        Private bookingTypeField As eBookingType
        
        Private cCPaymentLinkField As String
        
        Private isSupersiteAgentBookingField As Boolean
        
        Private isOldStyleAgentBookingField As Boolean
        
        Private bookingAgentUserIDField As Integer
        
        Private bookingAgentContactIDField As Integer
        
        Private canAgentSeeMCAndPropertyDetailsField As Boolean
        
        ''' <summary>
        ''' strucMCContactDetails is a class, not a structure, so this field holds a reference and
        ''' starts as Nothing. Two bookings given the same instance share it, and an edit made
        ''' through either booking is seen by both.
        ''' </summary>
        Private superSiteAgentContactDetailsField As strucMCContactDetails
        
        Private mCContactDetailsField As strucMCContactDetails
        
        Private netRentalRateField As Decimal
        
        Private bookingFeeAmountCalculationField As Decimal
        
        Private chargeBookingFeeBasisField As Integer
        
        Private ownerUserIDField As Integer
        
        Private userLanguageField As Integer
        
        Private mCCommissionPercentField As Decimal
        
        Private useCalculatedMCCommissionField As Boolean
        
        Private mCCommissionField As Decimal
        
        Private mCCommissionAmountField As Decimal
        
        Private mCAmountField As Decimal
        
        Private ownerAmountField As Decimal
        
        Private bookingCategoryCodeField As String
        
        Private bookingCategoryDescriptionField As String
        
        Private bookingCategoryIDField As Integer
        
        Private taxExemptField As Boolean
        
        Private ownerBookingField As Boolean
        
        Private dateFromField As String
        
        Private dateToField As String
        
        Private dtDateFromField As Date
        
        Private dtDateToField As Date
        
        Private nightsField As Integer
        
        Private earlyCheckinField As Boolean
        
        Private earlyCheckinTimeField As String
        
        Private lateCheckoutField As Boolean
        
        Private lateCheckoutTimeField As String
        
        Private arrivalInfoField As String
        
        Private departureInfoField As String
        
        Private arrivalTimeField As String
        
        Private departureTimeField As String
        
        Private tax1PercentField As Decimal
        
        Private tax2PercentField As Decimal
        
        Private tax3PercentField As Decimal
        
        Private totalTaxPercentField As Decimal
        
        Private appointmentTypeField As Integer
        
        Private sendOnlyBaseOwnerAmountToOwnerAccountField As Boolean
        
        Private percentOfCleanFeeToMConMCBookingField As Integer
        
        Private percentOfCleanFeeToMConOwnerBookingField As Integer
        
        ''' <summary>
        ''' Holds a DataSet reference, not a copy. XmlSerializer hands a DataSet to the DataSet's
        ''' own XML support instead of walking it property by property, so its tables travel inside
        ''' this object's XML.
        ''' </summary>
        Private dsBookingRateDetailsField As DataSet
        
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
        
        Private baseRentalAmountField As Decimal
        
        Private rentalTax1AmountField As Decimal
        
        Private rentalTax2AmountField As Decimal
        
        Private rentalTax3AmountField As Decimal
        
        Private rentalTotalTaxAmountField As Decimal
        
        Private rentalTotalIncTaxField As Decimal
        
        Private baseCleaningFeeAmountField As Decimal
        
        Private cleaningFeeTax1AmountField As Decimal
        
        Private cleaningFeeTax2AmountField As Decimal
        
        Private cleaningFeeTax3AmountField As Decimal
        
        Private cleaningFeeTotalTaxAmountField As Decimal
        
        Private cleaningFeeTotalIncTaxField As Decimal
        
        Private baseBookingFeeAmountField As Decimal
        
        Private bookingFeeTax1AmountField As Decimal
        
        Private bookingFeeTax2AmountField As Decimal
        
        Private bookingFeeTax3AmountField As Decimal
        
        Private bookingFeeTotalTaxAmountField As Decimal
        
        Private bookingFeeTotalIncTaxField As Decimal
        
        Private poolHeatField As Boolean
        
        Private basePoolHeatAmountField As Decimal
        
        Private poolHeatTax1AmountField As Decimal
        
        Private poolHeatTax2AmountField As Decimal
        
        Private poolHeatTax3AmountField As Decimal
        
        Private poolHeatTotalTaxAmountField As Decimal
        
        Private poolHeatTotalIncTaxField As Decimal
        
        Private grandTotalExcludingTaxField As Decimal
        
        Private grandTotalTax1AmountField As Decimal
        
        Private grandTotalTax2AmountField As Decimal
        
        Private grandTotalTax3AmountField As Decimal
        
        Private grandTotalTaxAmountField As Decimal
        
        Private grandTotalIncludingTaxField As Decimal
        
        ''' <summary>
        ''' Refers to a separate sTaxNames object and is Nothing until one is assigned, so reading
        ''' TaxLabels.Tax1 on a fresh instance throws NullReferenceException.
        ''' </summary>
        Private taxLabelsField As sTaxNames
        
        Private dsExtrasField As DataSet
        
        Private pricingTableField As String
        
        Private paymentsTableField As String
        
        Private onlineBookingsDownPaymentSettingField As Integer
        
        Private onlineBookingsDownPaymentC1Field As Decimal
        
        Private downPaymentAmountField As Decimal
        
        Private extrasTotalExcludingTaxField As Decimal
        
        Private baseExtrasAmountField As Decimal
        
        Private extrasTax1AmountField As Decimal
        
        Private extrasTax2AmountField As Decimal
        
        Private extrasTax3AmountField As Decimal
        
        Private extrasTotalIncludingTaxField As Decimal
        
        Private totalPaymentReceivedField As Decimal
        
        Private balanceDueField As Decimal
        
        Private balanceDueDateField As Date
        
        Private currencyCodeField As String
        
        Private currencySymbolField As String
        
        Private currencyNameField As String
        
        Private totalPriceCurrency1OldSystemField As Decimal
        
        Private paymentTakenByField As ePaymentTakenBy
        
        Private canMCEditBookingField As Boolean
        
        Private datesAvailableField As Boolean
        
        Private xCOField As Decimal
        
        Private yCOField As Decimal
        
        Private tentitiveField As Boolean
        
        Private tentitiveExpireDateField As Date
        
        Private paymentMethodField As ePaymentMethod
        
        Private aOACategoryField As Integer
        
        ''' <summary>
        ''' This property and every one after it are plain pass-throughs to their backing fields,
        ''' with no validation, no change notification and no side effects. Each property name, with
        ''' its exact casing, is also the XML element name XmlSerializer reads and writes. Renaming
        ''' a property, or changing its type, changes the XML this side sends and expects.
        ''' </summary>
        Public Property BookingID() As Integer
            Get
                Return Me.bookingIDField
            End Get
            Set
                Me.bookingIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AgentBookingRef and OriginalBookingRef are independent strings. Nothing here copies one
        ''' into the other, checks that either is set, or checks that they differ.
        ''' </summary>
        Public Property AgentBookingRef() As String
            Get
                Return Me.agentBookingRefField
            End Get
            Set
                Me.agentBookingRefField = value
            End Set
        End Property
        
        Public Property OriginalBookingRef() As String
            Get
                Return Me.originalBookingRefField
            End Get
            Set
                Me.originalBookingRefField = value
            End Set
        End Property
        
        Public Property MCUserID() As Integer
            Get
                Return Me.mCUserIDField
            End Get
            Set
                Me.mCUserIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cancelled is only a flag. A cancelled booking keeps all of its amounts, so code that
        ''' totals bookings must test this property itself rather than rely on the amounts being
        ''' zero.
        ''' </summary>
        Public Property Cancelled() As Boolean
            Get
                Return Me.cancelledField
            End Get
            Set
                Me.cancelledField = value
            End Set
        End Property
        
        Public Property GuestName() As String
            Get
                Return Me.guestNameField
            End Get
            Set
                Me.guestNameField = value
            End Set
        End Property
        
        Public Property GuestAddress() As String
            Get
                Return Me.guestAddressField
            End Get
            Set
                Me.guestAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored without any format check. A Nothing value is left out of the XML, while an empty
        ''' string is written as an empty element. After a round trip the receiver therefore sees
        ''' Nothing in the first case and an empty string in the second, and code comparing the two
        ''' must allow for both.
        ''' </summary>
        Public Property GuestEmail() As String
            Get
                Return Me.guestEmailField
            End Get
            Set
                Me.guestEmailField = value
            End Set
        End Property
        
        Public Property GuestTelephone() As String
            Get
                Return Me.guestTelephoneField
            End Get
            Set
                Me.guestTelephoneField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here compares NumGuests with Sleeps or Bedrooms. A guest count above the stored
        ''' capacity, or a negative number, is kept exactly as assigned.
        ''' </summary>
        Public Property NumGuests() As Integer
            Get
                Return Me.numGuestsField
            End Get
            Set
                Me.numGuestsField = value
            End Set
        End Property
        
        Public Property BookingComments() As String
            Get
                Return Me.bookingCommentsField
            End Get
            Set
                Me.bookingCommentsField = value
            End Set
        End Property
        
        Public Property LogoImageURL() As String
            Get
                Return Me.logoImageURLField
            End Get
            Set
                Me.logoImageURLField = value
            End Set
        End Property
        
        Public Property OwnerPropertyName() As String
            Get
                Return Me.ownerPropertyNameField
            End Get
            Set
                Me.ownerPropertyNameField = value
            End Set
        End Property
        
        Public Property PropertyName() As String
            Get
                Return Me.propertyNameField
            End Get
            Set
                Me.propertyNameField = value
            End Set
        End Property
        
        Public Property WebPropertyName() As String
            Get
                Return Me.webPropertyNameField
            End Get
            Set
                Me.webPropertyNameField = value
            End Set
        End Property
        
        Public Property PropertyArrivalDepartureDetails() As String
            Get
                Return Me.propertyArrivalDepartureDetailsField
            End Get
            Set
                Me.propertyArrivalDepartureDetailsField = value
            End Set
        End Property
        
        Public Property PropertyID() As Integer
            Get
                Return Me.propertyIDField
            End Get
            Set
                Me.propertyIDField = value
            End Set
        End Property
        
        Public Property PropertyAddress() As String
            Get
                Return Me.propertyAddressField
            End Get
            Set
                Me.propertyAddressField = value
            End Set
        End Property
        
        Public Property PropertyTelephone() As String
            Get
                Return Me.propertyTelephoneField
            End Get
            Set
                Me.propertyTelephoneField = value
            End Set
        End Property
        
        Public Property LBC() As String
            Get
                Return Me.lBCField
            End Get
            Set
                Me.lBCField = value
            End Set
        End Property
        
        Public Property AC() As String
            Get
                Return Me.acField
            End Get
            Set
                Me.acField = value
            End Set
        End Property
        
        Public Property GC() As String
            Get
                Return Me.gcField
            End Get
            Set
                Me.gcField = value
            End Set
        End Property
        
        Public Property Bedrooms() As Integer
            Get
                Return Me.bedroomsField
            End Get
            Set
                Me.bedroomsField = value
            End Set
        End Property
        
        Public Property Sleeps() As Integer
            Get
                Return Me.sleepsField
            End Get
            Set
                Me.sleepsField = value
            End Set
        End Property
        
        Public Property WiFiName() As String
            Get
                Return Me.wiFiNameField
            End Get
            Set
                Me.wiFiNameField = value
            End Set
        End Property
        
        Public Property WiFiCode() As String
            Get
                Return Me.wiFiCodeField
            End Get
            Set
                Me.wiFiCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enum-typed, so an unset value is whatever the enum's zero value is. XmlSerializer writes
        ''' enums by member name and throws when the stored value matches no declared member.
        ''' Casting an arbitrary Integer into this property can therefore make serialization of the
        ''' whole booking fail.
        ''' </summary>
        Public Property BookingType() As eBookingType
            Get
                Return Me.bookingTypeField
            End Get
            Set
                Me.bookingTypeField = value
            End Set
        End Property
        
        Public Property CCPaymentLink() As String
            Get
                Return Me.cCPaymentLinkField
            End Get
            Set
                Me.cCPaymentLinkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsSupersiteAgentBooking and IsOldStyleAgentBooking are independent Booleans, and nothing
        ''' stops both being True at once. Code that branches on the kind of agent booking has to
        ''' decide which flag takes precedence.
        ''' </summary>
        Public Property IsSupersiteAgentBooking() As Boolean
            Get
                Return Me.isSupersiteAgentBookingField
            End Get
            Set
                Me.isSupersiteAgentBookingField = value
            End Set
        End Property
        
        Public Property IsOldStyleAgentBooking() As Boolean
            Get
                Return Me.isOldStyleAgentBookingField
            End Get
            Set
                Me.isOldStyleAgentBookingField = value
            End Set
        End Property
        
        Public Property BookingAgentUserID() As Integer
            Get
                Return Me.bookingAgentUserIDField
            End Get
            Set
                Me.bookingAgentUserIDField = value
            End Set
        End Property
        
        Public Property BookingAgentContactID() As Integer
            Get
                Return Me.bookingAgentContactIDField
            End Get
            Set
                Me.bookingAgentContactIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag hides nothing by itself. MCContactDetails, the property fields and the guest
        ''' fields stay populated and readable whatever it holds, so any masking must happen in the
        ''' code that displays or forwards them.
        ''' </summary>
        Public Property CanAgentSeeMCAndPropertyDetails() As Boolean
            Get
                Return Me.canAgentSeeMCAndPropertyDetailsField
            End Get
            Set
                Me.canAgentSeeMCAndPropertyDetailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored reference itself. A statement such as
        ''' SuperSiteAgentContactDetails.Telephone = x changes this booking's contact block in
        ''' place, and throws NullReferenceException when the field is still Nothing.
        ''' </summary>
        Public Property SuperSiteAgentContactDetails() As strucMCContactDetails
            Get
                Return Me.superSiteAgentContactDetailsField
            End Get
            Set
                Me.superSiteAgentContactDetailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A separate field from SuperSiteAgentContactDetails even though both share a type.
        ''' Assigning one instance to both makes every later edit appear in both blocks.
        ''' </summary>
        Public Property MCContactDetails() As strucMCContactDetails
            Get
                Return Me.mCContactDetailsField
            End Get
            Set
                Me.mCContactDetailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept alongside BaseRentalAmount with no link between them. Neither value is derived from
        ''' the other here, so the two can disagree if only one is updated.
        ''' </summary>
        Public Property NetRentalRate() As Decimal
            Get
                Return Me.netRentalRateField
            End Get
            Set
                Me.netRentalRateField = value
            End Set
        End Property
        
        Public Property BookingFeeAmountCalculation() As Decimal
            Get
                Return Me.bookingFeeAmountCalculationField
            End Get
            Set
                Me.bookingFeeAmountCalculationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer code with no range check; negative and unrecognised values are stored as they
        ''' arrive. BookingFeeAmountCalculation and BaseBookingFeeAmount are not recalculated when
        ''' this changes.
        ''' </summary>
        Public Property ChargeBookingFeeBasis() As Integer
            Get
                Return Me.chargeBookingFeeBasisField
            End Get
            Set
                Me.chargeBookingFeeBasisField = value
            End Set
        End Property
        
        Public Property OwnerUserID() As Integer
            Get
                Return Me.ownerUserIDField
            End Get
            Set
                Me.ownerUserIDField = value
            End Set
        End Property
        
        Public Property UserLanguage() As Integer
            Get
                Return Me.userLanguageField
            End Get
            Set
                Me.userLanguageField = value
            End Set
        End Property
        
        Public Property MCCommissionPercent() As Decimal
            Get
                Return Me.mCCommissionPercentField
            End Get
            Set
                Me.mCCommissionPercentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' UseCalculatedMCCommission does not change what any getter returns. MCCommissionPercent,
        ''' MCCommission and MCCommissionAmount each return their own field, so choosing between
        ''' them is left to the caller. For example, if MCCommissionPercent holds 15 and
        ''' BaseRentalAmount holds 1000, MCCommissionAmount still reads 0 rather than 150 until it
        ''' is assigned.
        ''' </summary>
        Public Property UseCalculatedMCCommission() As Boolean
            Get
                Return Me.useCalculatedMCCommissionField
            End Get
            Set
                Me.useCalculatedMCCommissionField = value
            End Set
        End Property
        
        Public Property MCCommission() As Decimal
            Get
                Return Me.mCCommissionField
            End Get
            Set
                Me.mCCommissionField = value
            End Set
        End Property
        
        Public Property MCCommissionAmount() As Decimal
            Get
                Return Me.mCCommissionAmountField
            End Get
            Set
                Me.mCCommissionAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MCAmount and OwnerAmount are independent fields. No check ensures that they add up to
        ''' NetRentalRate, BaseRentalAmount or any grand total.
        ''' </summary>
        Public Property MCAmount() As Decimal
            Get
                Return Me.mCAmountField
            End Get
            Set
                Me.mCAmountField = value
            End Set
        End Property
        
        Public Property OwnerAmount() As Decimal
            Get
                Return Me.ownerAmountField
            End Get
            Set
                Me.ownerAmountField = value
            End Set
        End Property
        
        Public Property BookingCategoryCode() As String
            Get
                Return Me.bookingCategoryCodeField
            End Get
            Set
                Me.bookingCategoryCodeField = value
            End Set
        End Property
        
        Public Property BookingCategoryDescription() As String
            Get
                Return Me.bookingCategoryDescriptionField
            End Get
            Set
                Me.bookingCategoryDescriptionField = value
            End Set
        End Property
        
        Public Property BookingCategoryID() As Integer
            Get
                Return Me.bookingCategoryIDField
            End Get
            Set
                Me.bookingCategoryIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting TaxExempt to True leaves every tax percent, tax amount and total including tax
        ''' as it was. Readers must consult this flag before using those figures.
        ''' </summary>
        Public Property TaxExempt() As Boolean
            Get
                Return Me.taxExemptField
            End Get
            Set
                Me.taxExemptField = value
            End Set
        End Property
        
        Public Property OwnerBooking() As Boolean
            Get
                Return Me.ownerBookingField
            End Get
            Set
                Me.ownerBookingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DateFrom and DateTo are strings, and dtDateFrom and dtDateTo are Dates, so there are
        ''' four unrelated fields. Setting a string does not parse it into the Date, and setting a
        ''' Date does not format the string. Code that moves a stay must update both pairs.
        ''' </summary>
        Public Property DateFrom() As String
            Get
                Return Me.dateFromField
            End Get
            Set
                Me.dateFromField = value
            End Set
        End Property
        
        Public Property DateTo() As String
            Get
                Return Me.dateToField
            End Get
            Set
                Me.dateToField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The lowercase property name becomes a lowercase XML element name. An unset Date holds
        ''' Date.MinValue, which XmlSerializer writes as 0001-01-01T00:00:00 rather than leaving the
        ''' element out, so receivers may need to treat that value as "no date".
        ''' </summary>
        Public Property dtDateFrom() As Date
            Get
                Return Me.dtDateFromField
            End Get
            Set
                Me.dtDateFromField = value
            End Set
        End Property
        
        Public Property dtDateTo() As Date
            Get
                Return Me.dtDateToField
            End Get
            Set
                Me.dtDateToField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nights is stored, not computed from the dates. For a stay whose dtDateTo is seven days
        ''' after dtDateFrom, Nights reads 7 only if someone assigns 7; otherwise it stays 0.
        ''' </summary>
        Public Property Nights() As Integer
            Get
                Return Me.nightsField
            End Get
            Set
                Me.nightsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The flag and EarlyCheckinTime are separate. A time string can be present while the flag
        ''' is False, and the flag can be True with no time. The same holds for LateCheckout and
        ''' LateCheckoutTime.
        ''' </summary>
        Public Property EarlyCheckin() As Boolean
            Get
                Return Me.earlyCheckinField
            End Get
            Set
                Me.earlyCheckinField = value
            End Set
        End Property
        
        Public Property EarlyCheckinTime() As String
            Get
                Return Me.earlyCheckinTimeField
            End Get
            Set
                Me.earlyCheckinTimeField = value
            End Set
        End Property
        
        Public Property LateCheckout() As Boolean
            Get
                Return Me.lateCheckoutField
            End Get
            Set
                Me.lateCheckoutField = value
            End Set
        End Property
        
        Public Property LateCheckoutTime() As String
            Get
                Return Me.lateCheckoutTimeField
            End Get
            Set
                Me.lateCheckoutTimeField = value
            End Set
        End Property
        
        Public Property ArrivalInfo() As String
            Get
                Return Me.arrivalInfoField
            End Get
            Set
                Me.arrivalInfoField = value
            End Set
        End Property
        
        Public Property DepartureInfo() As String
            Get
                Return Me.departureInfoField
            End Get
            Set
                Me.departureInfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ArrivalTime and DepartureTime are free-form strings. No time format is parsed or
        ''' enforced, and neither relates to dtDateFrom or dtDateTo.
        ''' </summary>
        Public Property ArrivalTime() As String
            Get
                Return Me.arrivalTimeField
            End Get
            Set
                Me.arrivalTimeField = value
            End Set
        End Property
        
        Public Property DepartureTime() As String
            Get
                Return Me.departureTimeField
            End Get
            Set
                Me.departureTimeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Percentages are Decimal values, stored as given. Nothing here converts between a
        ''' percentage and a fraction or limits the range.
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
        ''' TotalTaxPercent has its own field and is not the sum of the three tax percentages. With
        ''' 6, 1 and 0 stored in Tax1Percent to Tax3Percent, TotalTaxPercent still reads 0 until it
        ''' is assigned 7.
        ''' </summary>
        Public Property TotalTaxPercent() As Decimal
            Get
                Return Me.totalTaxPercentField
            End Get
            Set
                Me.totalTaxPercentField = value
            End Set
        End Property
        
        Public Property AppointmentType() As Integer
            Get
                Return Me.appointmentTypeField
            End Get
            Set
                Me.appointmentTypeField = value
            End Set
        End Property
        
        Public Property SendOnlyBaseOwnerAmountToOwnerAccount() As Boolean
            Get
                Return Me.sendOnlyBaseOwnerAmountToOwnerAccountField
            End Get
            Set
                Me.sendOnlyBaseOwnerAmountToOwnerAccountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer, so only whole percentages fit. Assigning a Decimal such as 12.5 needs a
        ''' conversion, and VB's CInt rounds halves to even, giving 12. Nothing checks that the
        ''' value stays between 0 and 100.
        ''' </summary>
        Public Property PercentOfCleanFeeToMConMCBooking() As Integer
            Get
                Return Me.percentOfCleanFeeToMConMCBookingField
            End Get
            Set
                Me.percentOfCleanFeeToMConMCBookingField = value
            End Set
        End Property
        
        Public Property PercentOfCleanFeeToMConOwnerBooking() As Integer
            Get
                Return Me.percentOfCleanFeeToMConOwnerBookingField
            End Get
            Set
                Me.percentOfCleanFeeToMConOwnerBookingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored DataSet itself, not a copy. Rows added, edited or removed through the
        ''' getter change this object's data and any other object holding the same DataSet.
        ''' </summary>
        Public Property dsBookingRateDetails() As DataSet
            Get
                Return Me.dsBookingRateDetailsField
            End Get
            Set
                Me.dsBookingRateDetailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' There are twelve flags, one for each of the three taxes on each of rental, pool heat,
        ''' clean fee and booking fee. None of them feeds the tax amount properties further down. An
        ''' amount keeps whatever value was assigned even when its flag is False.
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
        ''' Rental, cleaning fee, booking fee and pool heat each follow the same pattern: a base
        ''' amount, three per-tax amounts, a total tax and a total including tax. None is derived
        ''' here. For a base of 1000 with a 6 percent first tax, a caller wanting RentalTax1Amount
        ''' 60 and RentalTotalIncTax 1060 must assign both.
        ''' </summary>
        Public Property BaseRentalAmount() As Decimal
            Get
                Return Me.baseRentalAmountField
            End Get
            Set
                Me.baseRentalAmountField = value
            End Set
        End Property
        
        Public Property RentalTax1Amount() As Decimal
            Get
                Return Me.rentalTax1AmountField
            End Get
            Set
                Me.rentalTax1AmountField = value
            End Set
        End Property
        
        Public Property RentalTax2Amount() As Decimal
            Get
                Return Me.rentalTax2AmountField
            End Get
            Set
                Me.rentalTax2AmountField = value
            End Set
        End Property
        
        Public Property RentalTax3Amount() As Decimal
            Get
                Return Me.rentalTax3AmountField
            End Get
            Set
                Me.rentalTax3AmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not the sum of RentalTax1Amount to RentalTax3Amount. Whatever was last assigned is
        ''' returned, even if the three tax amounts have since changed.
        ''' </summary>
        Public Property RentalTotalTaxAmount() As Decimal
            Get
                Return Me.rentalTotalTaxAmountField
            End Get
            Set
                Me.rentalTotalTaxAmountField = value
            End Set
        End Property
        
        Public Property RentalTotalIncTax() As Decimal
            Get
                Return Me.rentalTotalIncTaxField
            End Get
            Set
                Me.rentalTotalIncTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same base, per-tax and totals pattern as the rental group.
        ''' PercentOfCleanFeeToMConMCBooking and PercentOfCleanFeeToMConOwnerBooking do not split or
        ''' reduce this amount here.
        ''' </summary>
        Public Property BaseCleaningFeeAmount() As Decimal
            Get
                Return Me.baseCleaningFeeAmountField
            End Get
            Set
                Me.baseCleaningFeeAmountField = value
            End Set
        End Property
        
        Public Property CleaningFeeTax1Amount() As Decimal
            Get
                Return Me.cleaningFeeTax1AmountField
            End Get
            Set
                Me.cleaningFeeTax1AmountField = value
            End Set
        End Property
        
        Public Property CleaningFeeTax2Amount() As Decimal
            Get
                Return Me.cleaningFeeTax2AmountField
            End Get
            Set
                Me.cleaningFeeTax2AmountField = value
            End Set
        End Property
        
        Public Property CleaningFeeTax3Amount() As Decimal
            Get
                Return Me.cleaningFeeTax3AmountField
            End Get
            Set
                Me.cleaningFeeTax3AmountField = value
            End Set
        End Property
        
        Public Property CleaningFeeTotalTaxAmount() As Decimal
            Get
                Return Me.cleaningFeeTotalTaxAmountField
            End Get
            Set
                Me.cleaningFeeTotalTaxAmountField = value
            End Set
        End Property
        
        Public Property CleaningFeeTotalIncTax() As Decimal
            Get
                Return Me.cleaningFeeTotalIncTaxField
            End Get
            Set
                Me.cleaningFeeTotalIncTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept apart from BookingFeeAmountCalculation. Changing either leaves the other untouched,
        ''' so code showing the booking fee must pick one deliberately.
        ''' </summary>
        Public Property BaseBookingFeeAmount() As Decimal
            Get
                Return Me.baseBookingFeeAmountField
            End Get
            Set
                Me.baseBookingFeeAmountField = value
            End Set
        End Property
        
        Public Property BookingFeeTax1Amount() As Decimal
            Get
                Return Me.bookingFeeTax1AmountField
            End Get
            Set
                Me.bookingFeeTax1AmountField = value
            End Set
        End Property
        
        Public Property BookingFeeTax2Amount() As Decimal
            Get
                Return Me.bookingFeeTax2AmountField
            End Get
            Set
                Me.bookingFeeTax2AmountField = value
            End Set
        End Property
        
        Public Property BookingFeeTax3Amount() As Decimal
            Get
                Return Me.bookingFeeTax3AmountField
            End Get
            Set
                Me.bookingFeeTax3AmountField = value
            End Set
        End Property
        
        Public Property BookingFeeTotalTaxAmount() As Decimal
            Get
                Return Me.bookingFeeTotalTaxAmountField
            End Get
            Set
                Me.bookingFeeTotalTaxAmountField = value
            End Set
        End Property
        
        Public Property BookingFeeTotalIncTax() As Decimal
            Get
                Return Me.bookingFeeTotalIncTaxField
            End Get
            Set
                Me.bookingFeeTotalIncTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PoolHeat False does not zero BasePoolHeatAmount or its tax and total fields. They are
        ''' returned as stored, so totals built from them must check this flag.
        ''' </summary>
        Public Property PoolHeat() As Boolean
            Get
                Return Me.poolHeatField
            End Get
            Set
                Me.poolHeatField = value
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
        
        Public Property PoolHeatTax1Amount() As Decimal
            Get
                Return Me.poolHeatTax1AmountField
            End Get
            Set
                Me.poolHeatTax1AmountField = value
            End Set
        End Property
        
        Public Property PoolHeatTax2Amount() As Decimal
            Get
                Return Me.poolHeatTax2AmountField
            End Get
            Set
                Me.poolHeatTax2AmountField = value
            End Set
        End Property
        
        Public Property PoolHeatTax3Amount() As Decimal
            Get
                Return Me.poolHeatTax3AmountField
            End Get
            Set
                Me.poolHeatTax3AmountField = value
            End Set
        End Property
        
        Public Property PoolHeatTotalTaxAmount() As Decimal
            Get
                Return Me.poolHeatTotalTaxAmountField
            End Get
            Set
                Me.poolHeatTotalTaxAmountField = value
            End Set
        End Property
        
        Public Property PoolHeatTotalIncTax() As Decimal
            Get
                Return Me.poolHeatTotalIncTaxField
            End Get
            Set
                Me.poolHeatTotalIncTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The grand totals are stored values, not sums of the rental, cleaning fee, booking fee,
        ''' pool heat and extras figures. If any of those change, the grand totals stay stale until
        ''' reassigned.
        ''' </summary>
        Public Property GrandTotalExcludingTax() As Decimal
            Get
                Return Me.grandTotalExcludingTaxField
            End Get
            Set
                Me.grandTotalExcludingTaxField = value
            End Set
        End Property
        
        Public Property GrandTotalTax1Amount() As Decimal
            Get
                Return Me.grandTotalTax1AmountField
            End Get
            Set
                Me.grandTotalTax1AmountField = value
            End Set
        End Property
        
        Public Property GrandTotalTax2Amount() As Decimal
            Get
                Return Me.grandTotalTax2AmountField
            End Get
            Set
                Me.grandTotalTax2AmountField = value
            End Set
        End Property
        
        Public Property GrandTotalTax3Amount() As Decimal
            Get
                Return Me.grandTotalTax3AmountField
            End Get
            Set
                Me.grandTotalTax3AmountField = value
            End Set
        End Property
        
        Public Property GrandTotalTaxAmount() As Decimal
            Get
                Return Me.grandTotalTaxAmountField
            End Get
            Set
                Me.grandTotalTaxAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check ties GrandTotalIncludingTax to GrandTotalExcludingTax plus GrandTotalTaxAmount.
        ''' With 1000 and 70 stored in those two, this property still returns whatever was assigned,
        ''' which may not be 1070.
        ''' </summary>
        Public Property GrandTotalIncludingTax() As Decimal
            Get
                Return Me.grandTotalIncludingTaxField
            End Get
            Set
                Me.grandTotalIncludingTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored sTaxNames reference. Its Tax1 to Tax3 labels line up with the Tax1 to
        ''' Tax3 percent and amount properties only by number; nothing here enforces that pairing.
        ''' </summary>
        Public Property TaxLabels() As sTaxNames
            Get
                Return Me.taxLabelsField
            End Get
            Set
                Me.taxLabelsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Extras rows live in this DataSet, separate from ExtrasTotalExcludingTax,
        ''' BaseExtrasAmount and the extras tax fields. Adding or removing rows updates none of
        ''' those totals.
        ''' </summary>
        Public Property dsExtras() As DataSet
            Get
                Return Me.dsExtrasField
            End Get
            Set
                Me.dsExtrasField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PricingTable and PaymentsTable are plain strings whose content is not parsed or checked
        ''' here. They are not regenerated when amounts or payments change.
        ''' </summary>
        Public Property PricingTable() As String
            Get
                Return Me.pricingTableField
            End Get
            Set
                Me.pricingTableField = value
            End Set
        End Property
        
        Public Property PaymentsTable() As String
            Get
                Return Me.paymentsTableField
            End Get
            Set
                Me.paymentsTableField = value
            End Set
        End Property
        
        Public Property OnlineBookingsDownPaymentSetting() As Integer
            Get
                Return Me.onlineBookingsDownPaymentSettingField
            End Get
            Set
                Me.onlineBookingsDownPaymentSettingField = value
            End Set
        End Property
        
        Public Property OnlineBookingsDownPaymentC1() As Decimal
            Get
                Return Me.onlineBookingsDownPaymentC1Field
            End Get
            Set
                Me.onlineBookingsDownPaymentC1Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not computed from OnlineBookingsDownPaymentSetting or OnlineBookingsDownPaymentC1. The
        ''' setting, the figure and the resulting amount are three independent fields, and the
        ''' amount stays 0 until assigned.
        ''' </summary>
        Public Property DownPaymentAmount() As Decimal
            Get
                Return Me.downPaymentAmountField
            End Get
            Set
                Me.downPaymentAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ExtrasTotalExcludingTax and BaseExtrasAmount are separate fields, and nothing makes them
        ''' equal. ExtrasTotalIncludingTax is likewise not derived from them or from the three
        ''' extras tax amounts.
        ''' </summary>
        Public Property ExtrasTotalExcludingTax() As Decimal
            Get
                Return Me.extrasTotalExcludingTaxField
            End Get
            Set
                Me.extrasTotalExcludingTaxField = value
            End Set
        End Property
        
        Public Property BaseExtrasAmount() As Decimal
            Get
                Return Me.baseExtrasAmountField
            End Get
            Set
                Me.baseExtrasAmountField = value
            End Set
        End Property
        
        Public Property ExtrasTax1Amount() As Decimal
            Get
                Return Me.extrasTax1AmountField
            End Get
            Set
                Me.extrasTax1AmountField = value
            End Set
        End Property
        
        Public Property ExtrasTax2Amount() As Decimal
            Get
                Return Me.extrasTax2AmountField
            End Get
            Set
                Me.extrasTax2AmountField = value
            End Set
        End Property
        
        Public Property ExtrasTax3Amount() As Decimal
            Get
                Return Me.extrasTax3AmountField
            End Get
            Set
                Me.extrasTax3AmountField = value
            End Set
        End Property
        
        Public Property ExtrasTotalIncludingTax() As Decimal
            Get
                Return Me.extrasTotalIncludingTaxField
            End Get
            Set
                Me.extrasTotalIncludingTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TotalPaymentReceived is stored, not summed from PaymentsTable or any DataSet. It can be
        ''' negative, since Decimal is signed and no check applies.
        ''' </summary>
        Public Property TotalPaymentReceived() As Decimal
            Get
                Return Me.totalPaymentReceivedField
            End Get
            Set
                Me.totalPaymentReceivedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BalanceDue is not computed as GrandTotalIncludingTax minus TotalPaymentReceived. With
        ''' 1200 and 300 stored, it reads 0 rather than 900 until it is set. It can go negative
        ''' without complaint.
        ''' </summary>
        Public Property BalanceDue() As Decimal
            Get
                Return Me.balanceDueField
            End Get
            Set
                Me.balanceDueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date.MinValue when never set, which XmlSerializer writes as a real date value. Readers
        ''' must treat that value as "no due date" themselves.
        ''' </summary>
        Public Property BalanceDueDate() As Date
            Get
                Return Me.balanceDueDateField
            End Get
            Set
                Me.balanceDueDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CurrencyCode, CurrencySymbol and CurrencyName are free strings with no check that they
        ''' agree with each other. The Decimal amounts in this class carry no currency of their own.
        ''' </summary>
        Public Property CurrencyCode() As String
            Get
                Return Me.currencyCodeField
            End Get
            Set
                Me.currencyCodeField = value
            End Set
        End Property
        
        Public Property CurrencySymbol() As String
            Get
                Return Me.currencySymbolField
            End Get
            Set
                Me.currencySymbolField = value
            End Set
        End Property
        
        Public Property CurrencyName() As String
            Get
                Return Me.currencyNameField
            End Get
            Set
                Me.currencyNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A separate Decimal with no link to GrandTotalIncludingTax or the currency strings;
        ''' neither is derived from the other.
        ''' </summary>
        Public Property TotalPriceCurrency1OldSystem() As Decimal
            Get
                Return Me.totalPriceCurrency1OldSystemField
            End Get
            Set
                Me.totalPriceCurrency1OldSystemField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enum-typed, so the same rule as BookingType applies: a value outside the declared
        ''' members makes XmlSerializer throw when the booking is written.
        ''' </summary>
        Public Property PaymentTakenBy() As ePaymentTakenBy
            Get
                Return Me.paymentTakenByField
            End Get
            Set
                Me.paymentTakenByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A flag only. Every property of this class stays writable whatever it holds, so callers
        ''' must enforce any edit restriction.
        ''' </summary>
        Public Property CanMCEditBooking() As Boolean
            Get
                Return Me.canMCEditBookingField
            End Get
            Set
                Me.canMCEditBookingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A stored result that is not rechecked. Changing dtDateFrom, dtDateTo or the string dates
        ''' leaves it holding the earlier answer.
        ''' </summary>
        Public Property DatesAvailable() As Boolean
            Get
                Return Me.datesAvailableField
            End Get
            Set
                Me.datesAvailableField = value
            End Set
        End Property
        
        Public Property XCO() As Decimal
            Get
                Return Me.xCOField
            End Get
            Set
                Me.xCOField = value
            End Set
        End Property
        
        Public Property YCO() As Decimal
            Get
                Return Me.yCOField
            End Get
            Set
                Me.yCOField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tentitive and TentitiveExpireDate are independent. The expiry date keeps any value while
        ''' the flag is False, and reads Date.MinValue when never set.
        ''' </summary>
        Public Property Tentitive() As Boolean
            Get
                Return Me.tentitiveField
            End Get
            Set
                Me.tentitiveField = value
            End Set
        End Property
        
        Public Property TentitiveExpireDate() As Date
            Get
                Return Me.tentitiveExpireDateField
            End Get
            Set
                Me.tentitiveExpireDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enum-typed like PaymentTakenBy, with the same serialization rule. The two are not
        ''' cross-checked, so any combination of method and taker can be stored.
        ''' </summary>
        Public Property PaymentMethod() As ePaymentMethod
            Get
                Return Me.paymentMethodField
            End Get
            Set
                Me.paymentMethodField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer code with no range check, stored and serialized as given.
        ''' </summary>
        Public Property AOACategory() As Integer
            Get
                Return Me.aOACategoryField
            End Get
            Set
                Me.aOACategoryField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The contact block sBookingRateDetails uses for both SuperSiteAgentContactDetails and
    ''' MCContactDetails. It is a class, so the referring fields start as Nothing and share
    ''' instances by reference. It stores eight strings with no validation or formatting. It needs
    ''' its implicit parameterless constructor for XmlSerializer to rebuild it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucMCContactDetails
        
        ''' <summary>
        ''' All eight backing fields are Strings that start as Nothing. An unset value is left out
        ''' of the XML, while an empty string is written as an empty element.
        ''' </summary>
        Private emailAddressField As String
        
        Private telephoneField As String
        
        Private fullNameField As String
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private companyNameField As String
        
        Private addressField As String
        
        Private defaultDomainNameField As String
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
        
        Public Property Telephone() As String
            Get
                Return Me.telephoneField
            End Get
            Set
                Me.telephoneField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FullName is not built from FirstName and LastName. Setting the two parts leaves FullName
        ''' unchanged, and setting FullName does not split it, so callers must keep all three
        ''' consistent.
        ''' </summary>
        Public Property FullName() As String
            Get
                Return Me.fullNameField
            End Get
            Set
                Me.fullNameField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
        
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain string that is not parsed or checked as a host name, so any text, including
        ''' Nothing, passes through unchanged.
        ''' </summary>
        Public Property DefaultDomainName() As String
            Get
                Return Me.defaultDomainNameField
            End Get
            Set
                Me.defaultDomainNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the display labels for the three tax slots of sBookingRateDetails. Tax1, Tax2 and Tax3
    ''' match the Tax1 to Tax3 percent and amount properties only by number. Like the other classes
    ''' it is serializable, stores values without checks, and relies on its implicit parameterless
    ''' constructor for XML deserialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sTaxNames
        
        Private tax1Field As String
        
        Private tax2Field As String
        
        Private tax3Field As String
        
        ''' <summary>
        ''' An unset label is Nothing and is left out of the XML entirely, while an empty string is
        ''' written as an empty element. Code printing labels must handle both.
        ''' </summary>
        Public Property Tax1() As String
            Get
                Return Me.tax1Field
            End Get
            Set
                Me.tax1Field = value
            End Set
        End Property
        
        Public Property Tax2() As String
            Get
                Return Me.tax2Field
            End Get
            Set
                Me.tax2Field = value
            End Set
        End Property
        
        Public Property Tax3() As String
            Get
                Return Me.tax3Field
            End Get
            Set
                Me.tax3Field = value
            End Set
        End Property
    End Class
    
End Namespace
