' Holds the data shapes exchanged with a SOAP web service and the event arguments delivered when
' its asynchronous calls finish. The first group of classes are plain property bags. Each public
' read/write property wraps one private field, so XmlSerializer can write it to, and fill it from,
' an element in the service's XML namespace; strucPaymentResults nests a strucCardDetails. The
' second group derives from AsyncCompletedEventArgs. Code in the same assembly constructs each one
' with the raw result array plus any error or cancellation flag, and its Result property first
' rethrows that outcome and only then casts element zero to the declared type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioS
    
    ''' <summary>
    ''' XmlTypeAttribute sets only the namespace, so the XML type name comes from the class name.
    ''' Renaming the class or editing the namespace string would stop XmlSerializer matching the
    ''' service's schema. SerializableAttribute also lets runtime formatters copy the private fields
    ''' directly, bypassing the properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class SecureVersionDetails
        
        ''' <summary>
        ''' As an enum-typed field it starts at the underlying value zero until it is set or filled
        ''' from a response, whether or not enumCylavioVersion names a zero member.
        ''' </summary>
        Private cylavioVersionField As enumCylavioVersion
        
        ''' <summary>
        ''' Date is a value type, so this is never Nothing. It holds DateTime.MinValue until set,
        ''' and a response missing the element leaves it there, so callers can only detect "not
        ''' sent" by comparing against DateTime.MinValue.
        ''' </summary>
        Private mCVersionExpiryDateField As Date
        
        ''' <summary>
        ''' Defaults to 0. Nothing here ties it to maxPropertiesField, so a count of 12 with a
        ''' maximum of 10 is stored exactly as given.
        ''' </summary>
        Private currentPropertyCountField As Integer
        
        ''' <summary>
        ''' Also defaults to 0, which a reader cannot tell apart from an explicit zero limit sent by
        ''' the service.
        ''' </summary>
        Private maxPropertiesField As Integer
        
        ''' <summary>
        ''' Kept separately from cylavioVersionField; the two are set independently and nothing here
        ''' keeps them consistent.
        ''' </summary>
        Private versionField As enumVersion
        
        ''' <summary>
        ''' Both accessors only read or write the backing field. XmlSerializer needs the setter as
        ''' well as the getter to include the property, so dropping either would remove the element
        ''' from serialization.
        ''' </summary>
        Public Property CylavioVersion() As enumCylavioVersion
            Get
                Return Me.cylavioVersionField
            End Get
            Set
                Me.cylavioVersionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer writes a Date property as an xsd:dateTime value by default, so the time
        ''' and offset parts travel with it, not just the day.
        ''' </summary>
        Public Property MCVersionExpiryDate() As Date
            Get
                Return Me.mCVersionExpiryDateField
            End Get
            Set
                Me.mCVersionExpiryDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No validation on set; negative values are accepted and stored unchanged.
        ''' </summary>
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
        ''' Exposes versionField, not cylavioVersionField; the similar names refer to different
        ''' fields.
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
    ''' Four independent Boolean flags. Each starts False, so an instance created with New grants
    ''' none of them until set, and a response that omits an element also leaves that flag False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class sOwnerAccessLevel
        
        ''' <summary>
        ''' Every flag field is a value type, so this class never holds Nothing in any member.
        ''' </summary>
        Private allowWebControlField As Boolean
        
        Private allowPropertyDetailsField As Boolean
        
        Private allowBookingsManagerField As Boolean
        
        Private allowQuotesManagerField As Boolean
        
        ''' <summary>
        ''' Setting one flag never changes another; callers combine them themselves.
        ''' </summary>
        Public Property AllowWebControl() As Boolean
            Get
                Return Me.allowWebControlField
            End Get
            Set
                Me.allowWebControlField = value
            End Set
        End Property
        
        Public Property AllowPropertyDetails() As Boolean
            Get
                Return Me.allowPropertyDetailsField
            End Get
            Set
                Me.allowPropertyDetailsField = value
            End Set
        End Property
        
        Public Property AllowBookingsManager() As Boolean
            Get
                Return Me.allowBookingsManagerField
            End Get
            Set
                Me.allowBookingsManagerField = value
            End Set
        End Property
        
        Public Property AllowQuotesManager() As Boolean
            Get
                Return Me.allowQuotesManagerField
            End Get
            Set
                Me.allowQuotesManagerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Eight String properties that all start as Nothing. With no IsNullable setting, XmlSerializer
    ''' omits a Nothing member instead of writing an empty element, and a missing element comes back
    ''' as Nothing. Callers must check for Nothing before calling string methods on any of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class iPhoneGetPropertyDetailsResult
        
        ''' <summary>
        ''' The four LBC-suffixed fields are separate strings with no relation kept between them;
        ''' setting one leaves the others untouched.
        ''' </summary>
        Private guestLBCField As String
        
        Private cleanerLBCField As String
        
        Private backupLBCField As String
        
        Private maintenanceLBCField As String
        
        ''' <summary>
        ''' Stored as String rather than a number, so leading zeros survive a round trip: "0042"
        ''' stays four characters instead of becoming 42.
        ''' </summary>
        Private alarmCodeField As String
        
        ''' <summary>
        ''' Also a String for the same reason; no length or character check is made on set.
        ''' </summary>
        Private gateCodeField As String
        
        ''' <summary>
        ''' Free text; line breaks or punctuation inside it are written out as escaped element text.
        ''' </summary>
        Private propertyAddressField As String
        
        ''' <summary>
        ''' Kept as String, so formatting characters such as a leading plus sign or spaces are
        ''' preserved.
        ''' </summary>
        Private propertyTelephoneField As String
        
        Public Property GuestLBC() As String
            Get
                Return Me.guestLBCField
            End Get
            Set
                Me.guestLBCField = value
            End Set
        End Property
        
        Public Property CleanerLBC() As String
            Get
                Return Me.cleanerLBCField
            End Get
            Set
                Me.cleanerLBCField = value
            End Set
        End Property
        
        Public Property BackupLBC() As String
            Get
                Return Me.backupLBCField
            End Get
            Set
                Me.backupLBCField = value
            End Set
        End Property
        
        Public Property MaintenanceLBC() As String
            Get
                Return Me.maintenanceLBCField
            End Get
            Set
                Me.maintenanceLBCField = value
            End Set
        End Property
        
        Public Property AlarmCode() As String
            Get
                Return Me.alarmCodeField
            End Get
            Set
                Me.alarmCodeField = value
            End Set
        End Property
        
        Public Property GateCode() As String
            Get
                Return Me.gateCodeField
            End Get
            Set
                Me.gateCodeField = value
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
    End Class
    
    ''' <summary>
    ''' Two String properties, User and Password, both Nothing until set. The values pass between
    ''' the object and the XML body unchanged, with no transformation in either direction.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class strucGoogle
        
        Private userField As String
        
        Private passwordField As String
        
        Public Property User() As String
            Get
                Return Me.userField
            End Get
            Set
                Me.userField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike strucCardDetails, expiry month and year are Strings here. Copying between the two
    ''' types needs explicit conversion: "07" parses to 7, and formatting 7 back without a pattern
    ''' gives "7", not "07".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class strucCreditCardSummary
        
        ''' <summary>
        ''' A String, so a value such as "0123" keeps its leading zero. Nothing enforces a length of
        ''' four.
        ''' </summary>
        Private last4DigitsField As String
        
        Private expiryMonthField As String
        
        Private expiryYearField As String
        
        Public Property Last4Digits() As String
            Get
                Return Me.last4DigitsField
            End Get
            Set
                Me.last4DigitsField = value
            End Set
        End Property
        
        Public Property ExpiryMonth() As String
            Get
                Return Me.expiryMonthField
            End Get
            Set
                Me.expiryMonthField = value
            End Set
        End Property
        
        Public Property ExpiryYear() As String
            Get
                Return Me.expiryYearField
            End Get
            Set
                Me.expiryYearField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of a payment call. Approved is a Boolean that defaults to False, so a
    ''' result whose Approved element is missing reads as not approved. ErrorMessage and Message are
    ''' separate fields that can both be set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class strucPaymentResults
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Independent of approvalCodeField; code that checks one must not assume the other is
        ''' populated.
        ''' </summary>
        Private approvedField As Boolean
        
        Private approvalCodeField As String
        
        Private transactionIDField As String
        
        Private messageField As String
        
        ''' <summary>
        ''' A nested object serialized as a child element. It stays Nothing when the response
        ''' carries none, so chained access such as CardDetails.CardNumber needs a null check first.
        ''' </summary>
        Private cardDetailsField As strucCardDetails
        
        ''' <summary>
        ''' A String, so XmlSerializer escapes any markup in it as text rather than embedding it as
        ''' child elements. The receiver gets the same characters back, not parsed XML.
        ''' </summary>
        Private responseXMLField As String
        
        ''' <summary>
        ''' ErrorMessage is a plain string with no link to Approved; a non-empty message does not
        ''' force Approved to False.
        ''' </summary>
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Approved() As Boolean
            Get
                Return Me.approvedField
            End Get
            Set
                Me.approvedField = value
            End Set
        End Property
        
        Public Property ApprovalCode() As String
            Get
                Return Me.approvalCodeField
            End Get
            Set
                Me.approvalCodeField = value
            End Set
        End Property
        
        Public Property TransactionID() As String
            Get
                Return Me.transactionIDField
            End Get
            Set
                Me.transactionIDField = value
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        Public Property CardDetails() As strucCardDetails
            Get
                Return Me.cardDetailsField
            End Get
            Set
                Me.cardDetailsField = value
            End Set
        End Property
        
        Public Property ResponseXML() As String
            Get
                Return Me.responseXMLField
            End Get
            Set
                Me.responseXMLField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Card number, expiry, security code and billing address in one object. ExpiryMonth and
    ''' ExpiryYear are Integers that default to 0, so an unset month reads 0 rather than a value
    ''' from 1 to 12, and nothing here checks the range.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://secure.cylavio.com/WebServices")>  _
    Public Class strucCardDetails
        
        Private cardTypeField As String
        
        ''' <summary>
        ''' A String, so leading zeros and any spaces or dashes are kept exactly as supplied; no
        ''' digit or length check is made.
        ''' </summary>
        Private cardNumberField As String
        
        Private expiryMonthField As Integer
        
        Private expiryYearField As Integer
        
        ''' <summary>
        ''' Kept as String so a code such as "012" keeps its leading zero.
        ''' </summary>
        Private securityCodeField As String
        
        ''' <summary>
        ''' The address fields are independent free-text strings, each Nothing until assigned.
        ''' </summary>
        Private streetAddressField As String
        
        Private cityField As String
        
        Private stateField As String
        
        Private zipCodeField As String
        
        Private countryField As String
        
        Private nameOnCardField As String
        
        Public Property CardType() As String
            Get
                Return Me.cardTypeField
            End Get
            Set
                Me.cardTypeField = value
            End Set
        End Property
        
        Public Property CardNumber() As String
            Get
                Return Me.cardNumberField
            End Get
            Set
                Me.cardNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer, unlike the String expiry in strucCreditCardSummary; a value such as 13 is
        ''' stored without complaint.
        ''' </summary>
        Public Property ExpiryMonth() As Integer
            Get
                Return Me.expiryMonthField
            End Get
            Set
                Me.expiryMonthField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check on the number of digits, so a two-digit year like 27 and a four-digit 2027 are
        ''' both stored as given.
        ''' </summary>
        Public Property ExpiryYear() As Integer
            Get
                Return Me.expiryYearField
            End Get
            Set
                Me.expiryYearField = value
            End Set
        End Property
        
        Public Property SecurityCode() As String
            Get
                Return Me.securityCodeField
            End Get
            Set
                Me.securityCodeField = value
            End Set
        End Property
        
        Public Property StreetAddress() As String
            Get
                Return Me.streetAddressField
            End Get
            Set
                Me.streetAddressField = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
        
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an ordinary element like the other members; its position in the class does
        ''' not affect how it is validated, since nothing validates it.
        ''' </summary>
        Public Property NameOnCard() As String
            Get
                Return Me.nameOnCardField
            End Get
            Set
                Me.nameOnCardField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the outcome of one asynchronous call. The AsyncCompletedEventArgs base stores Error,
    ''' Cancelled and UserState, and this class adds only the raw result array and a typed Result
    ''' accessor. Every completion class below follows the same pattern and differs only in the
    ''' Result type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsRentPaymentEnabledCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values returned by the call; only index zero is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can create one. Error, cancellation and user
        ''' state go to the base class, and the array reference is kept rather than copied, so later
        ''' changes to that same array would show through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result is the only way to get the returned value, and it always checks the
        ''' outcome first.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If Error is set this throws a TargetInvocationException wrapping it; otherwise,
                ' if Cancelled is True, it throws InvalidOperationException. An event handler must
                ' test Error and Cancelled before touching Result.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, CType from Object uses the Visual Basic runtime
                ' conversion: a boxed True returns True and Nothing becomes False. An empty array
                ' throws IndexOutOfRangeException, and a Nothing array throws
                ' NullReferenceException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the previous class. Result is a Boolean, so a missing value and an explicit
    ''' False look identical to the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllowOwnersToSeeOwnerBookingAmountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Conversion happens on every read; nothing is cached, so repeated reads repeat
                ' the check and the cast.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is an sAccessControl object, returned as the same reference held in the array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetACLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As sAccessControl
            Get
                Me.RaiseExceptionIfNecessary
                ' Casting to a class type from Object is a reference conversion: Nothing returns
                ' Nothing, and an element of any other type throws InvalidCastException.
                Return CType(Me.results(0),sAccessControl)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a Decimal converted through the Visual Basic runtime rather than a plain unbox.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMCCommissionPercentageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Decimal
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Decimal is unboxed directly. A boxed Double such as 12.5 converts to
                ' 12.5D, and Nothing becomes 0D, so a zero percentage and a missing one read the
                ' same.
                Return CType(Me.results(0),Decimal)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is an Integer produced from element zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddSuperSiteAgentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Integer passes straight through. A boxed Double is rounded to even, so
                ' 2.5 gives 2 and 3.5 gives 4, and Nothing gives 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a String. The check-then-cast order is the same as every other completion class
    ''' here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SignupNewUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Object-to-String conversion keeps Nothing as Nothing and turns a boxed number
                ' into its text, so a boxed 5 reads as "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result again. Whatever text the service returns is passed on untouched; no parsing
    ''' happens here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateDefaultGuestOwnerQuoteTemplatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result. A cancelled call throws on read even if the array holds a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EmailWelcomeToUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result; Nothing is possible and callers should test for it before string operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateNewUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a DataSet returned by reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEmailPollingUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Each read returns the same DataSet instance, so rows changed through one read
                ' are visible through the next.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet result with the same reference semantics as the previous class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHAAccountDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result from a save call; its content is whatever the service returned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveHAAccountDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet result. Tables and columns come from the service response, not from anything
    ''' declared here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAccessControlListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result. The add, delete and update completion classes that follow are identical apart
    ''' from their names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddAccessControlListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result from the delete call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteAccessControlListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result from the update call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAccessControlListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result. It sits beside UpdateAccessControlListCompletedEventArgs as a separate type,
    ''' so handlers for the two calls cannot share a parameter type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAccessControlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result; as with the other Boolean results, Nothing in the array reads as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserControlPasswordAlreadyExistsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result, structured exactly like the password check above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserControlUsernameAlreadyExistsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is the sOwnerAccessLevel defined in this file, so its four flags default to False if
    ''' the service left them out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOwnerAccessLevelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As sOwnerAccessLevel
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),sOwnerAccessLevel)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result from deleting a card.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteCreditCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result from updating a card.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateCreditCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result. Reading it after a failed call throws rather than returning an empty value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LiveMCTakeCCPaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String result with the same rethrow-then-cast behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LiveMCAuthCCPaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a strucPaymentResults object. Its Approved flag, not the absence of an exception,
    ''' shows whether the payment itself succeeded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TakeLiveCCPaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As strucPaymentResults
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference cast: the handler gets the deserialized object itself, including its
                ' possibly Nothing CardDetails.
                Return CType(Me.results(0),strucPaymentResults)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result; False covers both an explicit no and a missing value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HasPEMFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a strucCreditCardSummary whose expiry fields are Strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerCCSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As strucCreditCardSummary
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),strucCreditCardSummary)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Integer result; Nothing in the array reads as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLicensedPropertyCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Integer result. Element zero is converted with the same runtime rules as the other Integer
    ''' results, so a boxed Double is rounded to even.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RestrictByIPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Like every Result here, it throws before converting whenever Error or Cancelled is set.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
End Namespace
