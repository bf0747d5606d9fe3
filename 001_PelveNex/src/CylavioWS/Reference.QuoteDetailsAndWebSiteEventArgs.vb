' Declares the XML-serializable data shapes that a SOAP web-service client exchanges with its
' service, plus completion-argument classes named after service operations that hand an
' asynchronous call's return value to an event handler. The data classes are plain property bags:
' each public property reads and writes one private field, and XmlSerializer maps those public
' properties to XML elements in the namespace given on each class. Because of that mapping,
' property names and types fix the wire format. Each completion class receives the deserialized
' return values as an object array, and its Result property rethrows any failure or cancellation
' before casting the first element to that call's return type. Option Strict Off lets implicit
' narrowing conversions and late binding compile throughout, and Option Explicit On still requires
' every variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    ''' <summary>
    ''' XmlTypeAttribute places this type in the service's XML namespace, and XmlSerializer names
    ''' each element after its property, so renaming a property or changing its type changes what
    ''' goes over the wire. SerializableAttribute additionally lets runtime serialization copy the
    ''' private fields. DebuggerStepThrough makes the debugger step over these accessors instead of
    ''' into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucQuoteDetails
        
        ''' <summary>
        ''' Integer fields default to 0 and XmlSerializer always writes value-type members, so an
        ''' unset VillaRef is sent as 0 rather than left out of the request.
        ''' </summary>
        Private villaRefField As Integer
        
        ''' <summary>
        ''' An unset Date field holds Date.MinValue, and XmlSerializer writes that value like any
        ''' other date instead of omitting the element.
        ''' </summary>
        Private arrivalDateField As Date
        
        ''' <summary>
        ''' The class does not relate DepartureDate to ArrivalDate; each is stored and serialized
        ''' independently, so callers must set both.
        ''' </summary>
        Private departureDateField As Date
        
        ''' <summary>
        ''' Adjustment is its own flag, separate from the three adjustment values that follow, so
        ''' setting AdjustmentText, AdjustmentD or AdjustmentP leaves this flag False unless it is
        ''' set as well.
        ''' </summary>
        Private adjustmentField As Boolean
        
        ''' <summary>
        ''' String fields start as Nothing, and XmlSerializer leaves out the element for a Nothing
        ''' string instead of writing it.
        ''' </summary>
        Private adjustmentTextField As String
        
        ''' <summary>
        ''' AdjustmentD and AdjustmentP are Single, unlike the Decimal amounts elsewhere in this
        ''' class, so they keep only about seven significant digits: assigning 1234567.89 stores
        ''' 1234567.875.
        ''' </summary>
        Private adjustmentDField As Single
        
        Private adjustmentPField As Single
        
        Private incPoolHeatField As Boolean
        
        ''' <summary>
        ''' The property for this field keeps its lower-case name incSpaHeat, and XmlSerializer uses
        ''' property names as element names, so the element is written and read in exactly that
        ''' casing.
        ''' </summary>
        Private incSpaHeatField As Boolean
        
        ''' <summary>
        ''' Whatever RateSetWeeklyDailyMonthly value is assigned is stored and serialized as given;
        ''' this class applies no check to it.
        ''' </summary>
        Private weeklyDailyMonthlyRateField As RateSetWeeklyDailyMonthly
        
        Private includesTaxField As Boolean
        
        ''' <summary>
        ''' DiscountCode is carried as text; this class neither trims nor validates it.
        ''' </summary>
        Private discountCodeField As String
        
        ''' <summary>
        ''' CreditCardPercent is Decimal, so a value such as 2.35 stays exactly 2.35 through XML
        ''' text, where a Single would hold only the nearest binary value.
        ''' </summary>
        Private creditCardPercentField As Decimal
        
        ''' <summary>
        ''' Integer identifiers such as RateSetID and AgentUserID have no separate unset marker: 0
        ''' is both the default and a value that is always sent.
        ''' </summary>
        Private rateSetIDField As Integer
        
        ''' <summary>
        ''' IsBookingAgent and the agent fields below are independent; this class neither clears nor
        ''' requires AgentUserID, AgentDailyMarkup or AgentRateFactor based on this flag.
        ''' </summary>
        Private isBookingAgentField As Boolean
        
        Private agentUserIDField As Integer
        
        Private agentDailyMarkupField As Decimal
        
        ''' <summary>
        ''' No range is enforced on AgentRateFactor, so 0 and negative factors are stored and sent
        ''' exactly as assigned.
        ''' </summary>
        Private agentRateFactorField As Decimal
        
        Private cylavioPercentageField As Decimal
        
        Private hostMCIDField As Integer
        
        ''' <summary>
        ''' HostMCID and IsMC are set separately; nothing in this class ties a nonzero HostMCID to
        ''' IsMC being True.
        ''' </summary>
        Private isMCField As Boolean
        
        Private quoteFromWebsiteGridField As Boolean
        
        ''' <summary>
        ''' BaseCurrency and ConvertToCurrency are free text with no format check, and a Nothing
        ''' value drops the element from the request.
        ''' </summary>
        Private baseCurrencyField As String
        
        Private convertToCurrencyField As String
        
        Private doNotReturnQuoteHTMLField As Boolean
        
        Private useDailyFloorRatesField As Boolean
        
        Private includeMandatoryExtrasField As Boolean
        
        ''' <summary>
        ''' DaysInMonth defaults to 0 and, being an Integer, is always serialized, so leaving it
        ''' unset transmits 0 rather than a month length.
        ''' </summary>
        Private daysInMonthField As Integer
        
        Private basedOnArrivalDateBandOnlyField As Boolean
        
        Private combinationMonthlyCalcsField As Boolean
        
        Private quotingFromAppField As Boolean
        
        ''' <summary>
        ''' PayingByCard has no link to CreditCardPercent in this class; setting one does not update
        ''' the other.
        ''' </summary>
        Private payingByCardField As Boolean
        
        '''<remarks/>
        Public Property VillaRef() As Integer
            Get
                ' Every accessor in this class is a direct read or write of its backing field with
                ' no validation, conversion or change notification, so whatever is assigned is
                ' exactly what gets serialized.
                Return Me.villaRefField
            End Get
            Set
                ' Setters must stay public: XmlSerializer fills only public read/write properties
                ' when it builds an instance, so making a setter non-public would silently drop
                ' that element.
                Me.villaRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrivalDate() As Date
            Get
                ' The stored Date is returned with its Kind unchanged, and XmlSerializer uses Kind
                ' when writing dateTime text: Utc gets a Z suffix, Local gets an offset,
                ' Unspecified gets neither.
                Return Me.arrivalDateField
            End Get
            Set
                Me.arrivalDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepartureDate() As Date
            Get
                Return Me.departureDateField
            End Get
            Set
                Me.departureDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Adjustment() As Boolean
            Get
                Return Me.adjustmentField
            End Get
            Set
                Me.adjustmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdjustmentText() As String
            Get
                Return Me.adjustmentTextField
            End Get
            Set
                Me.adjustmentTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdjustmentD() As Single
            Get
                Return Me.adjustmentDField
            End Get
            Set
                Me.adjustmentDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdjustmentP() As Single
            Get
                Return Me.adjustmentPField
            End Get
            Set
                Me.adjustmentPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncPoolHeat() As Boolean
            Get
                ' Boolean options default to False and are always written, so an option the caller
                ' never touches still reaches the service as an explicit False.
                Return Me.incPoolHeatField
            End Get
            Set
                Me.incPoolHeatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property incSpaHeat() As Boolean
            Get
                Return Me.incSpaHeatField
            End Get
            Set
                Me.incSpaHeatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WeeklyDailyMonthlyRate() As RateSetWeeklyDailyMonthly
            Get
                ' The getter hands back the stored value untouched; this public property is how
                ' XmlSerializer reaches the private field.
                Return Me.weeklyDailyMonthlyRateField
            End Get
            Set
                Me.weeklyDailyMonthlyRateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludesTax() As Boolean
            Get
                Return Me.includesTaxField
            End Get
            Set
                Me.includesTaxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DiscountCode() As String
            Get
                Return Me.discountCodeField
            End Get
            Set
                Me.discountCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreditCardPercent() As Decimal
            Get
                ' No percent-to-fraction conversion happens here, so 3 and 0.03 are stored and
                ' sent as two different values.
                Return Me.creditCardPercentField
            End Get
            Set
                Me.creditCardPercentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RateSetID() As Integer
            Get
                ' Returns 0 when never set, which is indistinguishable on the wire from an
                ' explicit 0.
                Return Me.rateSetIDField
            End Get
            Set
                Me.rateSetIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsBookingAgent() As Boolean
            Get
                Return Me.isBookingAgentField
            End Get
            Set
                Me.isBookingAgentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AgentUserID() As Integer
            Get
                Return Me.agentUserIDField
            End Get
            Set
                Me.agentUserIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AgentDailyMarkup() As Decimal
            Get
                Return Me.agentDailyMarkupField
            End Get
            Set
                Me.agentDailyMarkupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AgentRateFactor() As Decimal
            Get
                Return Me.agentRateFactorField
            End Get
            Set
                Me.agentRateFactorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CylavioPercentage() As Decimal
            Get
                Return Me.cylavioPercentageField
            End Get
            Set
                Me.cylavioPercentageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HostMCID() As Integer
            Get
                Return Me.hostMCIDField
            End Get
            Set
                Me.hostMCIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsMC() As Boolean
            Get
                Return Me.isMCField
            End Get
            Set
                Me.isMCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QuoteFromWebsiteGrid() As Boolean
            Get
                Return Me.quoteFromWebsiteGridField
            End Get
            Set
                Me.quoteFromWebsiteGridField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BaseCurrency() As String
            Get
                ' Returns Nothing when never set; XmlSerializer then omits the element rather than
                ' sending an empty one.
                Return Me.baseCurrencyField
            End Get
            Set
                Me.baseCurrencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ConvertToCurrency() As String
            Get
                Return Me.convertToCurrencyField
            End Get
            Set
                Me.convertToCurrencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DoNotReturnQuoteHTML() As Boolean
            Get
                Return Me.doNotReturnQuoteHTMLField
            End Get
            Set
                Me.doNotReturnQuoteHTMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseDailyFloorRates() As Boolean
            Get
                Return Me.useDailyFloorRatesField
            End Get
            Set
                Me.useDailyFloorRatesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeMandatoryExtras() As Boolean
            Get
                Return Me.includeMandatoryExtrasField
            End Get
            Set
                Me.includeMandatoryExtrasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DaysInMonth() As Integer
            Get
                ' The getter does no date arithmetic; DaysInMonth is whatever integer was last
                ' assigned, independent of ArrivalDate and DepartureDate.
                Return Me.daysInMonthField
            End Get
            Set
                Me.daysInMonthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BasedOnArrivalDateBandOnly() As Boolean
            Get
                Return Me.basedOnArrivalDateBandOnlyField
            End Get
            Set
                Me.basedOnArrivalDateBandOnlyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CombinationMonthlyCalcs() As Boolean
            Get
                Return Me.combinationMonthlyCalcsField
            End Get
            Set
                Me.combinationMonthlyCalcsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QuotingFromApp() As Boolean
            Get
                Return Me.quotingFromAppField
            End Get
            Set
                Me.quotingFromAppField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PayingByCard() As Boolean
            Get
                ' As with the other flags, reading PayingByCard never consults any other member of
                ' this class.
                Return Me.payingByCardField
            End Get
            Set
                Me.payingByCardField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class GetExchangeRateResult
        
        ''' <summary>
        ''' ExchangeRate is Decimal, so a rate such as 1.2345 round-trips exactly through XML text;
        ''' if a response omits the element, the field stays at its default of 0.
        ''' </summary>
        Private exchangeRateField As Decimal
        
        ''' <summary>
        ''' Code, Symbol and Name stay Nothing when a response lacks their elements, so callers
        ''' reading them should allow for Nothing.
        ''' </summary>
        Private codeField As String
        
        Private symbolField As String
        
        Private nameField As String
        
        '''<remarks/>
        Public Property ExchangeRate() As Decimal
            Get
                ' The rate is returned unmodified; this class applies it to no amount.
                Return Me.exchangeRateField
            End Get
            Set
                Me.exchangeRateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Code() As String
            Get
                ' The getter returns the text exactly as it was deserialized, without trimming or
                ' case changes.
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Symbol() As String
            Get
                Return Me.symbolField
            End Get
            Set
                Me.symbolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucQuoteTags
        
        ''' <summary>
        ''' Nearly every member of this class is a String, so amounts, counts and dates arrive as
        ''' text this class never parses; a caller must convert NumNights or any amount before doing
        ''' arithmetic on it.
        ''' </summary>
        Private quoteTableDollarsField As String
        
        Private numNightsField As String
        
        ''' <summary>
        ''' This ArrivalDate is a String, unlike the Date-typed one in strucQuoteDetails, so no
        ''' dateTime format or time-zone handling applies to it.
        ''' </summary>
        Private arrivalDateField As String
        
        Private departureDateField As String
        
        Private rentalRateDollarsEField As String
        
        Private poolHeatDollarsEField As String
        
        Private cleaningFeeDollarsEField As String
        
        Private quoteAdditionsDollarsEField As String
        
        ''' <summary>
        ''' QuoteAdditionsHTMLList is stored as received; this class neither encodes nor alters its
        ''' contents.
        ''' </summary>
        Private quoteAdditionsHTMLListField As String
        
        Private taxDollarsField As String
        
        Private discountPercentField As String
        
        Private discountEField As String
        
        ''' <summary>
        ''' BookingFeePercent and BookingFee are the only Decimal members of this class: they
        ''' default to 0 when absent from a response, whereas the String members stay Nothing.
        ''' </summary>
        Private bookingFeePercentField As Decimal
        
        Private bookingFeeField As Decimal
        
        ''' <summary>
        ''' TotalDollarsI and TotalDollarsE are separate strings; this class computes neither from
        ''' the other members, so they hold whatever text was deserialized.
        ''' </summary>
        Private totalDollarsIField As String
        
        Private totalDollarsEField As String
        
        '''<remarks/>
        Public Property QuoteTableDollars() As String
            Get
                Return Me.quoteTableDollarsField
            End Get
            Set
                Me.quoteTableDollarsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumNights() As String
            Get
                ' NumNights comes back as text; converting it with CInt throws for text that is
                ' not a number, so callers should check or use Integer.TryParse.
                Return Me.numNightsField
            End Get
            Set
                Me.numNightsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrivalDate() As String
            Get
                Return Me.arrivalDateField
            End Get
            Set
                Me.arrivalDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepartureDate() As String
            Get
                Return Me.departureDateField
            End Get
            Set
                Me.departureDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RentalRateDollarsE() As String
            Get
                Return Me.rentalRateDollarsEField
            End Get
            Set
                Me.rentalRateDollarsEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PoolHeatDollarsE() As String
            Get
                Return Me.poolHeatDollarsEField
            End Get
            Set
                Me.poolHeatDollarsEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CleaningFeeDollarsE() As String
            Get
                Return Me.cleaningFeeDollarsEField
            End Get
            Set
                Me.cleaningFeeDollarsEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QuoteAdditionsDollarsE() As String
            Get
                Return Me.quoteAdditionsDollarsEField
            End Get
            Set
                Me.quoteAdditionsDollarsEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QuoteAdditionsHTMLList() As String
            Get
                Return Me.quoteAdditionsHTMLListField
            End Get
            Set
                Me.quoteAdditionsHTMLListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TaxDollars() As String
            Get
                Return Me.taxDollarsField
            End Get
            Set
                Me.taxDollarsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DiscountPercent() As String
            Get
                Return Me.discountPercentField
            End Get
            Set
                Me.discountPercentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DiscountE() As String
            Get
                Return Me.discountEField
            End Get
            Set
                Me.discountEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookingFeePercent() As Decimal
            Get
                ' The percent is returned as stored, and nothing here checks it against BookingFee
                ' or recomputes one from the other.
                Return Me.bookingFeePercentField
            End Get
            Set
                Me.bookingFeePercentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookingFee() As Decimal
            Get
                Return Me.bookingFeeField
            End Get
            Set
                Me.bookingFeeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalDollarsI() As String
            Get
                ' Both totals are read back verbatim; this getter does no formatting or currency
                ' conversion.
                Return Me.totalDollarsIField
            End Get
            Set
                Me.totalDollarsIField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalDollarsE() As String
            Get
                Return Me.totalDollarsEField
            End Get
            Set
                Me.totalDollarsEField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sPropertyCount
        
        ''' <summary>
        ''' Count and PropertyID are both Integers that default to 0, so after deserialization a
        ''' missing element looks identical to an explicit 0.
        ''' </summary>
        Private countField As Integer
        
        Private propertyIDField As Integer
        
        '''<remarks/>
        Public Property Count() As Integer
            Get
                ' Returns the stored count with no lower bound enforced, so a negative value would
                ' be passed through unchanged.
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PropertyID() As Integer
            Get
                Return Me.propertyIDField
            End Get
            Set
                Me.propertyIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class strucOwnerContactDetails
        
        ''' <summary>
        ''' Every member of this class is a String with no format checks; Nothing members are
        ''' omitted from the serialized XML, and elements missing from a response deserialize as
        ''' Nothing.
        ''' </summary>
        Private firstNameField As String
        
        Private lastNameField As String
        
        ''' <summary>
        ''' EmailAddress and Telephone are stored as typed; no validation or normalisation takes
        ''' place in this class.
        ''' </summary>
        Private emailAddressField As String
        
        Private telephoneField As String
        
        Private address1Field As String
        
        Private address2Field As String
        
        Private cityField As String
        
        Private countyField As String
        
        Private stateField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' ZipCode is text, so a code beginning with 0 keeps that digit, where an Integer field
        ''' would drop it.
        ''' </summary>
        Private zipCodeField As String
        
        '''<remarks/>
        Public Property FirstName() As String
            Get
                ' As elsewhere in this file, the getter is a plain field read, so the caller sees
                ' exactly what was assigned or deserialized.
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telephone() As String
            Get
                Return Me.telephoneField
            End Get
            Set
                Me.telephoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetGuestPaymentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the deserialized return values of the finished call; only element 0 is ever read,
        ''' as the call's return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly can create one; the base class
        ''' keeps the exception, cancel flag and caller's state token that Error, Cancelled and
        ''' UserState expose.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor must run before anything else in a VB constructor, and it
            ' records the error and cancel state that RaiseExceptionIfNecessary later checks.
            MyBase.New(exception, cancelled, userState)
            ' The array reference itself is stored, not a copy, so later changes to the caller's
            ' array show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when Cancelled is True, so
                ' results is never indexed on those paths.
                Me.RaiseExceptionIfNecessary
                ' CType to DataSet is a reference cast: Nothing in element 0 yields Nothing, and
                ' any object that is not a DataSet throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBalanceDueWeeksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction pattern as the other completion classes: base state first, then the
        ''' results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' A failed or cancelled call throws here, so a handler reading Result should first
                ' check Error and Cancelled or catch the exception.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Integer uses VB's runtime conversion: a boxed 3 gives 3,
                ' and Nothing gives 0 instead of throwing, so a 0 result cannot tell an empty
                ' reply from a real zero.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMCAllowOwnerToEditDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The results array is supplied by the caller and needs at least one element whenever the
        ''' call neither failed nor was cancelled; otherwise indexing element 0 throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result is the point where a stored failure surfaces; the constructor
                ' itself never throws for it.
                Me.RaiseExceptionIfNecessary
                ' Converting Nothing gives False, so a missing value reads the same as an explicit
                ' False; with Option Strict Off, a String element such as "True" is also converted
                ' rather than rejected.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPropertyDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result on a cancelled call throws InvalidOperationException before
                ' element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' The same DataSet instance is returned on every read, so edits one handler makes
                ' to it are seen by any later reader of this Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WEBGetRatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Error takes priority over cancellation here: when both are set, the
                ' TargetInvocationException is the one thrown.
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet reference from element 0; Nothing is passed through, so
                ' handlers should test for it before reading tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetWebSiteThemesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Failure or cancellation throws before the cast, so no partially filled result is
                ' ever returned.
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be a DataSet or Nothing; anything else throws
                ' InvalidCastException at this cast.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetWebSiteThemeSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Same guard as the other completion classes; a handler reading Result on a failed
                ' call gets the exception instead of a value.
                Me.RaiseExceptionIfNecessary
                ' The DataSet is returned without copying, so callers that modify it change the
                ' instance held in results.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveWebSiteThemeSettingsDSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard runs on every read, so repeated reads of a failed call throw each
                ' time.
                Me.RaiseExceptionIfNecessary
                ' String results pass through unchanged and CType of Nothing gives Nothing, so
                ' handlers must expect Nothing as well as text; with Option Strict Off, a boxed
                ' number such as 5 would be converted to "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveWebSiteThemeSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' As with every completion class here, the state passed to the base constructor cannot be
        ''' changed afterwards.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Cancelled or failed calls throw here rather than returning Nothing, which keeps
                ' a missing string distinct from a failed call.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String; no trimming or decoding is applied.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHomePageTopParagraphCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before any string is read.
                Me.RaiseExceptionIfNecessary
                ' The text is returned exactly as deserialized; a Nothing element comes back as
                ' Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveHomePageTopParagraphCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard must stay ahead of the cast: on a failed call the results array need
                ' not hold a usable element 0.
                Me.RaiseExceptionIfNecessary
                ' Returns the string result of the completed call, or Nothing when element 0 is
                ' Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHomePageBottomParagraphCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A handler should check Error or Cancelled before reading, or wrap this read,
                ' since the guard throws on either.
                Me.RaiseExceptionIfNecessary
                ' Same conversion as the other String results: text is passed through and Nothing
                ' stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveHomePageBottomParagraphCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows the stored failure or cancellation before touching results.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to String with VB conversion rules, so non-string primitives
                ' are converted rather than rejected.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAboutUsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before reading results when the call did not complete normally.
                Me.RaiseExceptionIfNecessary
                ' Returns the string exactly as held in element 0, including Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveAboutUsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The base-class check is the only error handling in this property; the cast
                ' itself can still throw InvalidCastException for a non-convertible element.
                Me.RaiseExceptionIfNecessary
                ' Returns the string in element 0 of the results array.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetContactFormCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard turns a stored failure into an exception at read time.
                Me.RaiseExceptionIfNecessary
                ' The string result is returned unmodified; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveContactFormCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same order as elsewhere in this file: check failure and cancellation first, then
                ' read element 0.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String, converting with VB rules where needed.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMCRequestsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws on failure or cancellation before the DataSet is read.
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet reference held in element 0, or Nothing; any other type
                ' throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MCApproveOrDenyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Failure or cancellation surfaces here as an exception rather than as an empty
                ' string.
                Me.RaiseExceptionIfNecessary
                ' Returns the string in element 0, with Nothing passed through unchanged.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MCRequestApprovalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard runs before the cast, so a failed call never yields a stale or partial
                ' string.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 converted to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsUserMCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A cancelled call throws InvalidOperationException here instead of returning
                ' False, so False always comes from a completed call.
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion of element 0: Nothing becomes False, and a boxed True is
                ' returned as True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTestimonialsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled; otherwise element 0 is read.
                Me.RaiseExceptionIfNecessary
                ' Returns the string result as deserialized, or Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveTestimonialsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result is where a stored exception from the call is raised to the
                ' handler.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String, with no further processing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' As in every completion class in this file, failure and cancellation are checked
                ' before the result is touched.
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet in element 0 by reference, or Nothing; the caller receives
                ' the same instance on each read.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
End Namespace
