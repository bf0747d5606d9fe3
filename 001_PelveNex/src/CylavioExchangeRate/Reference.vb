' Client-side types for calling a SOAP exchange-rate service: listing currencies and codes,
' converting amounts at the current rate or at a given date, and looking up or upgrading an access
' code's balance and expiry date. Each operation has a request and a response message contract
' whose single Body member holds a data-contract body with the parameters or the result.
' ratesSoapClient sends these messages over the channel its ClientBase base creates from
' configuration or from a binding and address. Its plain-argument methods build the request
' wrapper and body, fill the body fields, call the message-level method through the service
' interface, and return the result field from the response body. Currency carries code and name
' pairs with change notification and keeps unknown XML members for round trips, and ArrayOfString
' is an ordered string list sent as a collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace CylavioExchangeRate
    
    ''' <summary>
    ''' Currency element with optional Code and Name members; the serializer reads and writes the
    ''' private backing fields through the properties marked as data members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Currency", [Namespace]:="http://mondor.org/")>  _
    Public Class Currency
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from the classic runtime serialization that SerializableAttribute enables; the
        ''' data-contract serializer reaches this value only through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' When classic runtime deserialization reads a stream that lacks this field, it leaves the
        ''' field Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Raised only by the Code and Name setters, and only when the new value is a different
        ''' reference from the stored one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' During deserialization the data-contract serializer puts any elements it does not
        ''' recognise here and writes them back out on serialization, so extra members from the
        ''' service survive a read, modify and resend cycle.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With EmitDefaultValue set to false, a Nothing Code is left out of the XML instead of
        ''' being written as a nil element, and an absent element reads back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Code() As String
            Get
                Return Me.CodeField
            End Get
            Set
                ' ReferenceEquals compares references, not text, so a separately built string with
                ' the same characters counts as a change and fires the event. Assigning the same
                ' instance again, or Nothing over Nothing, does nothing.
                If (Object.ReferenceEquals(Me.CodeField, value) <> true) Then
                    Me.CodeField = value
                    ' The field is stored before notifying, so a handler that reads Code sees the
                    ' new value.
                    Me.RaisePropertyChanged("Code")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Same reference test as Code. For example, setting Name to a freshly concatenated
                ' copy of its current text still raises PropertyChanged for "Name".
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Protected so that derived types can raise notifications for their own properties;
        ''' RaiseEvent does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serialized as a collection element whose items are repeated "string" elements. Inheriting
    ''' List keeps the item order and gives callers every list operation directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://mondor.org/", ItemName:="string")>  _
    Public Class ArrayOfString
        Inherits System.Collections.Generic.List(Of String)
        
    End Class
    
    ''' <summary>
    ''' IsWrapped false means the body member itself is the outer element, named after the
    ''' operation. EditorBrowsable Advanced hides the type from default IntelliSense lists, which
    ''' favour the plain-argument client methods.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrencyListRequest
        
        ''' <summary>
        ''' Order 0 on the only body member; the element name and namespace here are what the
        ''' service uses to match the operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrencyList", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As GetCurrencyListRequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing, so the caller must set it before the message is sent, as the
        ''' client's GetCurrencyList does.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body reference as is; later changes to that body object show up in this
        ''' request.
        ''' </summary>
        Public Sub New(ByVal Body As GetCurrencyListRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class GetCurrencyListRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrencyListResponse
        
        ''' <summary>
        ''' The response body element is read under this name; a reply whose element differs would
        ''' not bind to Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrencyListResponse", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As GetCurrencyListResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetCurrencyListResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class GetCurrencyListResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue false omits a Nothing array. On read, an absent element leaves the
        ''' field Nothing, so callers must handle Nothing as well as an empty array.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetCurrencyListResult() As Currency
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the array reference the caller passes and does not copy it.
        ''' </summary>
        Public Sub New(ByVal GetCurrencyListResult() As Currency)
            MyBase.New
            Me.GetCurrencyListResult = GetCurrencyListResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrencyCodesRequest
        
        ''' <summary>
        ''' Request wrapper for the code listing; its body has no parameters, like the currency-list
        ''' request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrencyCodes", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As GetCurrencyCodesRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetCurrencyCodesRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class GetCurrencyCodesRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrencyCodesResponse
        
        ''' <summary>
        ''' The response element name must match the service reply for Body to be filled.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrencyCodesResponse", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As GetCurrencyCodesResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetCurrencyCodesResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class GetCurrencyCodesResponseBody
        
        ''' <summary>
        ''' Holds the codes as an ArrayOfString; an absent element leaves it Nothing, which the
        ''' client's GetCurrencyCodes passes straight back to its caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetCurrencyCodesResult As ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetCurrencyCodesResult As ArrayOfString)
            MyBase.New
            Me.GetCurrencyCodesResult = GetCurrencyCodesResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class ConvertRequestBody
        
        ''' <summary>
        ''' A Nothing currency code is left out of the XML instead of being sent empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CurrencyFrom As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public CurrencyTo As String
        
        ''' <summary>
        ''' No EmitDefaultValue setting here, so the value is always written, including 0.0; a
        ''' Double cannot be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public ValueFrom As Double
        
        ''' <summary>
        ''' A Nothing key is omitted from the message entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public UserKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow the same sequence as the Order values above.
        ''' </summary>
        Public Sub New(ByVal CurrencyFrom As String, ByVal CurrencyTo As String, ByVal ValueFrom As Double, ByVal UserKey As String)
            MyBase.New
            Me.CurrencyFrom = CurrencyFrom
            Me.CurrencyTo = CurrencyTo
            Me.ValueFrom = ValueFrom
            Me.UserKey = UserKey
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ConvertResponse
        
        ''' <summary>
        ''' Response wrapper; its body is read from the ConvertResponse element and holds the
        ''' converted Double the client returns.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ConvertResponse", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As ConvertResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ConvertResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CheckBalanceRequest
        
        ''' <summary>
        ''' Request wrapper for reading the numeric value tied to an access code; the client's
        ''' CheckBalance fills its body's AccessCode.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckBalance", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As CheckBalanceRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As CheckBalanceRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class CheckBalanceResponseBody
        
        ''' <summary>
        ''' Always written and read as an Integer; if the reply lacks the element the field stays 0,
        ''' which cannot be told apart from a real zero.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public CheckBalanceResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the given number into the result field.
        ''' </summary>
        Public Sub New(ByVal CheckBalanceResult As Integer)
            MyBase.New
            Me.CheckBalanceResult = CheckBalanceResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CheckExpirationDateRequest
        
        ''' <summary>
        ''' Request wrapper for the expiry lookup; the body element is named CheckExpirationDate.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckExpirationDate", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As CheckExpirationDateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As CheckExpirationDateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class CheckExpirationDateRequestBody
        
        ''' <summary>
        ''' Omitted from the XML when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AccessCode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal AccessCode As String)
            MyBase.New
            Me.AccessCode = AccessCode
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CheckExpirationDateResponse
        
        ''' <summary>
        ''' Body element read from the CheckExpirationDateResponse reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckExpirationDateResponse", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As CheckExpirationDateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As CheckExpirationDateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class CheckExpirationDateResponseBody
        
        ''' <summary>
        ''' A Date is a value type, so an absent element leaves Date.MinValue (1 January 0001)
        ''' instead of Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public CheckExpirationDateResult As Date
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal CheckExpirationDateResult As Date)
            MyBase.New
            Me.CheckExpirationDateResult = CheckExpirationDateResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpgradeAccessCodeRequest
        
        ''' <summary>
        ''' Request wrapper for the code upgrade; the body carries the existing code and the upgrade
        ''' code.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpgradeAccessCode", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As UpgradeAccessCodeRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UpgradeAccessCodeRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class UpgradeAccessCodeRequestBody
        
        ''' <summary>
        ''' Sent first (Order 0); omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public OriginalCode As String
        
        ''' <summary>
        ''' Sent second (Order 1); omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public UpgradeCode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal OriginalCode As String, ByVal UpgradeCode As String)
            MyBase.New
            Me.OriginalCode = OriginalCode
            Me.UpgradeCode = UpgradeCode
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpgradeAccessCodeResponse
        
        ''' <summary>
        ''' Body read from the UpgradeAccessCodeResponse element; the client returns its Boolean
        ''' result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpgradeAccessCodeResponse", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As UpgradeAccessCodeResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UpgradeAccessCodeResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ConvertByDateRequest
        
        ''' <summary>
        ''' Request wrapper for conversion at a given date, sent as the ConvertByDate element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ConvertByDate", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As ConvertByDateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ConvertByDateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class ConvertByDateRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CurrencyFrom As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public CurrencyTo As String
        
        ''' <summary>
        ''' Always written; if it is left unset, the default Date of 1 January 0001 is sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public DateOfRate As Date
        
        ''' <summary>
        ''' Always written, including 0.0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public ValueFrom As Double
        
        ''' <summary>
        ''' Omitted when Nothing, as in the plain conversion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public UserKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order matches the element Order values, with DateOfRate between CurrencyTo and
        ''' ValueFrom.
        ''' </summary>
        Public Sub New(ByVal CurrencyFrom As String, ByVal CurrencyTo As String, ByVal DateOfRate As Date, ByVal ValueFrom As Double, ByVal UserKey As String)
            MyBase.New
            Me.CurrencyFrom = CurrencyFrom
            Me.CurrencyTo = CurrencyTo
            Me.DateOfRate = DateOfRate
            Me.ValueFrom = ValueFrom
            Me.UserKey = UserKey
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ConvertByDateResponse
        
        ''' <summary>
        ''' Response body element name for the dated conversion.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ConvertByDateResponse", [Namespace]:="http://mondor.org/", Order:=0)>  _
        Public Body As ConvertByDateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ConvertByDateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://mondor.org/")>  _
    Public Class ConvertByDateResponseBody
        
        ''' <summary>
        ''' Always read as a Double; a missing element leaves 0.0, the same value as a real zero
        ''' result.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ConvertByDateResult As Double
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ConvertByDateResult As Double)
            MyBase.New
            Me.ConvertByDateResult = ConvertByDateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase creates and holds the channel and its communication state, so an instance should
    ''' be closed or disposed when finished. Each call goes through the Channel property.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ratesSoapClient
        Inherits System.ServiceModel.ClientBase(Of PelveNex.CylavioExchangeRate.ratesSoap)
        Implements PelveNex.CylavioExchangeRate.ratesSoap
        
        ''' <summary>
        ''' Uses the endpoint configured for this service contract in the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a named endpoint element from the configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding but replaces its address with the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as above, but takes an EndpointAddress object instead of a string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client from a binding and an address alone, without reading the endpoint
        ''' configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level overload: passes the caller's wrapper to the channel unchanged and returns
        ''' the reply wrapper as received.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCurrencyList(ByVal request As PelveNex.CylavioExchangeRate.GetCurrencyListRequest) As PelveNex.CylavioExchangeRate.GetCurrencyListResponse Implements PelveNex.CylavioExchangeRate.ratesSoap.GetCurrencyList
            Return MyBase.Channel.GetCurrencyList(request)
        End Function
        
        ''' <summary>
        ''' Builds an empty request, sends it through the message-level overload and returns only
        ''' the Currency array, which can be Nothing when the reply omits it.
        ''' </summary>
        Public Function GetCurrencyList() As PelveNex.CylavioExchangeRate.Currency()
            Dim inValue As PelveNex.CylavioExchangeRate.GetCurrencyListRequest = New PelveNex.CylavioExchangeRate.GetCurrencyListRequest()
            inValue.Body = New PelveNex.CylavioExchangeRate.GetCurrencyListRequestBody()
            ' The cast to the service interface makes the call go through the interface member,
            ' which the overload above implements.
            Dim retVal As PelveNex.CylavioExchangeRate.GetCurrencyListResponse = CType(Me,PelveNex.CylavioExchangeRate.ratesSoap).GetCurrencyList(inValue)
            ' Reads the result from the reply body; the caller never sees the response wrapper.
            Return retVal.Body.GetCurrencyListResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCurrencyCodes(ByVal request As PelveNex.CylavioExchangeRate.GetCurrencyCodesRequest) As PelveNex.CylavioExchangeRate.GetCurrencyCodesResponse Implements PelveNex.CylavioExchangeRate.ratesSoap.GetCurrencyCodes
            ' Sends the caller's wrapper as is, with no check on whether Body was set.
            Return MyBase.Channel.GetCurrencyCodes(request)
        End Function
        
        ''' <summary>
        ''' Wraps an empty body, sends it and unwraps the ArrayOfString; the result is Nothing if
        ''' the service omitted it.
        ''' </summary>
        Public Function GetCurrencyCodes() As PelveNex.CylavioExchangeRate.ArrayOfString
            Dim inValue As PelveNex.CylavioExchangeRate.GetCurrencyCodesRequest = New PelveNex.CylavioExchangeRate.GetCurrencyCodesRequest()
            inValue.Body = New PelveNex.CylavioExchangeRate.GetCurrencyCodesRequestBody()
            Dim retVal As PelveNex.CylavioExchangeRate.GetCurrencyCodesResponse = CType(Me,PelveNex.CylavioExchangeRate.ratesSoap).GetCurrencyCodes(inValue)
            Return retVal.Body.GetCurrencyCodesResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Convert(ByVal request As PelveNex.CylavioExchangeRate.ConvertRequest) As PelveNex.CylavioExchangeRate.ConvertResponse Implements PelveNex.CylavioExchangeRate.ratesSoap.Convert
            ' Message-level conversion: the caller supplies a complete request wrapper with its
            ' body.
            Return MyBase.Channel.Convert(request)
        End Function
        
        ''' <summary>
        ''' Example: Convert with "EUR", "USD", 100 and a key builds a body with those four fields,
        ''' sends them in Order 0 to 3, and returns the Double from the reply body's ConvertResult.
        ''' ValueFrom always goes on the wire, even when it is 0.
        ''' </summary>
        Public Function Convert(ByVal CurrencyFrom As String, ByVal CurrencyTo As String, ByVal ValueFrom As Double, ByVal UserKey As String) As Double
            Dim inValue As PelveNex.CylavioExchangeRate.ConvertRequest = New PelveNex.CylavioExchangeRate.ConvertRequest()
            inValue.Body = New PelveNex.CylavioExchangeRate.ConvertRequestBody()
            inValue.Body.CurrencyFrom = CurrencyFrom
            inValue.Body.CurrencyTo = CurrencyTo
            inValue.Body.ValueFrom = ValueFrom
            inValue.Body.UserKey = UserKey
            ' Goes through the interface cast, so the message-level Convert handles the send.
            Dim retVal As PelveNex.CylavioExchangeRate.ConvertResponse = CType(Me,PelveNex.CylavioExchangeRate.ratesSoap).Convert(inValue)
            Return retVal.Body.ConvertResult
        End Function
        
        ''' <summary>
        ''' Implements the interface's CheckBalance under a different public name. It is reached by
        ''' that name or through the interface, which is how CheckBalance(String) calls it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CylavioExchangeRate_ratesSoap_CheckBalance(ByVal request As PelveNex.CylavioExchangeRate.CheckBalanceRequest) As PelveNex.CylavioExchangeRate.CheckBalanceResponse Implements PelveNex.CylavioExchangeRate.ratesSoap.CheckBalance
            Return MyBase.Channel.CheckBalance(request)
        End Function
        
        ''' <summary>
        ''' Puts AccessCode into a new request body and returns the Integer from the reply, which is
        ''' 0 when the element is missing.
        ''' </summary>
        Public Function CheckBalance(ByVal AccessCode As String) As Integer
            Dim inValue As PelveNex.CylavioExchangeRate.CheckBalanceRequest = New PelveNex.CylavioExchangeRate.CheckBalanceRequest()
            inValue.Body = New PelveNex.CylavioExchangeRate.CheckBalanceRequestBody()
            inValue.Body.AccessCode = AccessCode
            ' The interface cast is required here: the class has no public CheckBalance that takes
            ' a request wrapper, so the call resolves to the renamed implementation above.
            Dim retVal As PelveNex.CylavioExchangeRate.CheckBalanceResponse = CType(Me,PelveNex.CylavioExchangeRate.ratesSoap).CheckBalance(inValue)
            Return retVal.Body.CheckBalanceResult
        End Function
        
        ''' <summary>
        ''' Renamed implementation of the interface's CheckExpirationDate; the plain-argument
        ''' overload reaches it through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CylavioExchangeRate_ratesSoap_CheckExpirationDate(ByVal request As PelveNex.CylavioExchangeRate.CheckExpirationDateRequest) As PelveNex.CylavioExchangeRate.CheckExpirationDateResponse Implements PelveNex.CylavioExchangeRate.ratesSoap.CheckExpirationDate
            Return MyBase.Channel.CheckExpirationDate(request)
        End Function
        
        ''' <summary>
        ''' Sends the access code and returns the Date from the reply; an absent date comes back as
        ''' Date.MinValue.
        ''' </summary>
        Public Function CheckExpirationDate(ByVal AccessCode As String) As Date
            Dim inValue As PelveNex.CylavioExchangeRate.CheckExpirationDateRequest = New PelveNex.CylavioExchangeRate.CheckExpirationDateRequest()
            inValue.Body = New PelveNex.CylavioExchangeRate.CheckExpirationDateRequestBody()
            inValue.Body.AccessCode = AccessCode
            ' Routed through the interface to the renamed message-level method, as in
            ' CheckBalance.
            Dim retVal As PelveNex.CylavioExchangeRate.CheckExpirationDateResponse = CType(Me,PelveNex.CylavioExchangeRate.ratesSoap).CheckExpirationDate(inValue)
            Return retVal.Body.CheckExpirationDateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpgradeAccessCode(ByVal request As PelveNex.CylavioExchangeRate.UpgradeAccessCodeRequest) As PelveNex.CylavioExchangeRate.UpgradeAccessCodeResponse Implements PelveNex.CylavioExchangeRate.ratesSoap.UpgradeAccessCode
            ' Message-level upgrade call, passed straight to the channel.
            Return MyBase.Channel.UpgradeAccessCode(request)
        End Function
        
        ''' <summary>
        ''' Fills OriginalCode and UpgradeCode in that order and returns the reply's Boolean
        ''' UpgradeAccessCodeResult.
        ''' </summary>
        Public Function UpgradeAccessCode(ByVal OriginalCode As String, ByVal UpgradeCode As String) As Boolean
            Dim inValue As PelveNex.CylavioExchangeRate.UpgradeAccessCodeRequest = New PelveNex.CylavioExchangeRate.UpgradeAccessCodeRequest()
            inValue.Body = New PelveNex.CylavioExchangeRate.UpgradeAccessCodeRequestBody()
            inValue.Body.OriginalCode = OriginalCode
            inValue.Body.UpgradeCode = UpgradeCode
            Dim retVal As PelveNex.CylavioExchangeRate.UpgradeAccessCodeResponse = CType(Me,PelveNex.CylavioExchangeRate.ratesSoap).UpgradeAccessCode(inValue)
            Return retVal.Body.UpgradeAccessCodeResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ConvertByDate(ByVal request As PelveNex.CylavioExchangeRate.ConvertByDateRequest) As PelveNex.CylavioExchangeRate.ConvertByDateResponse Implements PelveNex.CylavioExchangeRate.ratesSoap.ConvertByDate
            ' Message-level dated conversion, passed straight to the channel.
            Return MyBase.Channel.ConvertByDate(request)
        End Function
        
        ''' <summary>
        ''' Example: ConvertByDate with "EUR", "USD", a date, 50 and a key fills the body, sends the
        ''' fields in Order 0 to 4 with the date in position 2, and returns ConvertByDateResult.
        ''' </summary>
        Public Function ConvertByDate(ByVal CurrencyFrom As String, ByVal CurrencyTo As String, ByVal DateOfRate As Date, ByVal ValueFrom As Double, ByVal UserKey As String) As Double
            Dim inValue As PelveNex.CylavioExchangeRate.ConvertByDateRequest = New PelveNex.CylavioExchangeRate.ConvertByDateRequest()
            inValue.Body = New PelveNex.CylavioExchangeRate.ConvertByDateRequestBody()
            inValue.Body.CurrencyFrom = CurrencyFrom
            inValue.Body.CurrencyTo = CurrencyTo
            inValue.Body.DateOfRate = DateOfRate
            inValue.Body.ValueFrom = ValueFrom
            inValue.Body.UserKey = UserKey
            ' Through the interface cast, this call lands on the message-level ConvertByDate
            ' above.
            Dim retVal As PelveNex.CylavioExchangeRate.ConvertByDateResponse = CType(Me,PelveNex.CylavioExchangeRate.ratesSoap).ConvertByDate(inValue)
            Return retVal.Body.ConvertByDateResult
        End Function
        
        ''' <summary>
        ''' The only operation here that has no request or response wrapper types and no extra
        ''' overload; it calls the channel with no arguments and returns the Date directly.
        ''' </summary>
        Public Function GetMinimalDate() As Date Implements PelveNex.CylavioExchangeRate.ratesSoap.GetMinimalDate
            Return MyBase.Channel.GetMinimalDate()
        End Function
    End Class
End Namespace
