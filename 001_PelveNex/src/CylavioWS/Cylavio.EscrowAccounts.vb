' Exposes the escrow, recurring-payment, property-address and logo operations of one SOAP service
' as methods of a client proxy built on SoapHttpClientProtocol. Each operation comes in three
' cooperating parts. A blocking function passes its arguments to Invoke and casts the first
' result. An Async overload pair starts the same call through InvokeAsync, using a per-operation
' callback delegate created on first use. A private handler wraps the InvokeCompletedEventArgs in
' an operation-specific argument and raises the matching Completed event. The delegate fields and
' events belong to the instance, so concurrent asynchronous calls on one instance share them and
' are told apart only by userState.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI, the request and response namespaces and the name passed to Invoke must
        ''' all match the service description. With wrapped literal parameters, each argument is
        ''' sent as a child element named after its parameter, so renaming a parameter here changes
        ''' what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebGetRecurringEscrowPaymentsProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebGetRecurringEscrowPaymentsProperties(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String, ByVal EscrowRecurringPaymentsID As Integer) As System.Data.DataSet
            ' The object array must list the arguments in the same order as the method signature.
            ' On a server fault Invoke throws a SoapException, and on a transport failure a
            ' WebException, instead of returning.
            Dim results() As Object = Me.Invoke("WebGetRecurringEscrowPaymentsProperties", New Object() {Username, Password, MCUserID, EscrowRecurringPaymentsID})
            ' results(0) holds the deserialized return element. It can be Nothing when the service
            ' returns no DataSet, so callers check for that before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' This overload passes Nothing as userState. Calls started this way cannot be told apart
        ''' from each other in the Completed handler.
        ''' </summary>
        Public Overloads Sub WebGetRecurringEscrowPaymentsPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String, ByVal EscrowRecurringPaymentsID As Integer)
            ' Forwarding keeps the callback setup and the InvokeAsync call in one place, so a
            ' change to how this operation starts is made only in the overload that takes
            ' userState.
            Me.WebGetRecurringEscrowPaymentsPropertiesAsync(Username, Password, MCUserID, EscrowRecurringPaymentsID, Nothing)
        End Sub

        ''' <summary>
        ''' A userState other than Nothing must differ from that of every call still in flight on
        ''' this instance, or InvokeAsync throws an ArgumentException. The same object comes back as
        ''' UserState in the Completed event, which is how concurrent calls are told apart.
        ''' </summary>
        Public Overloads Sub WebGetRecurringEscrowPaymentsPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String, ByVal EscrowRecurringPaymentsID As Integer, ByVal userState As Object)
            ' Creation is lazy and unsynchronised. If two threads race here, both assign an
            ' equivalent delegate, so the result is the same either way.
            If (Me.WebGetRecurringEscrowPaymentsPropertiesOperationCompleted Is Nothing) Then
                ' AddressOf wraps the private handler below as the callback InvokeAsync expects.
                ' The field then keeps that delegate for every later call on this instance, so
                ' repeated calls reuse one delegate instead of allocating a new one each time.
                Me.WebGetRecurringEscrowPaymentsPropertiesOperationCompleted = AddressOf Me.OnWebGetRecurringEscrowPaymentsPropertiesOperationCompleted
            End If
            ' This returns at once. Server faults and transport failures arrive as the Error of
            ' the completion arguments instead of being thrown here.
            Me.InvokeAsync("WebGetRecurringEscrowPaymentsProperties", New Object() {Username, Password, MCUserID, EscrowRecurringPaymentsID}, Me.WebGetRecurringEscrowPaymentsPropertiesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' InvokeAsync posts this callback through the synchronization context captured when the
        ''' call started. A Windows Forms or WPF caller therefore sees its Completed handlers run on
        ''' the thread that began the call, not on a worker thread.
        ''' </summary>
        Private Sub OnWebGetRecurringEscrowPaymentsPropertiesOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent field is the delegate Visual Basic keeps behind the event. When
            ' no handler is attached, the response is dropped here, including any error it
            ' carries.
            If (Not (Me.WebGetRecurringEscrowPaymentsPropertiesCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync hands to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed through unchanged. When Error is set or
                ' Cancelled is True there is no usable result, so handlers check those before
                ' reading it.
                RaiseEvent WebGetRecurringEscrowPaymentsPropertiesCompleted(Me, New WebGetRecurringEscrowPaymentsPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same wrapped literal binding as the operation above, but here MCUserID is an Integer and
        ''' is serialized as an int element. The operation above sends a String under the same
        ''' parameter name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetRecurringEscrowPaymentsLog", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRecurringEscrowPaymentsLog(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RecurringChargeID As Integer) As System.Data.DataSet
            ' The array has four elements in signature order. For example, MCUserID 7 and
            ' RecurringChargeID 42 give {Username, Password, 7, 42}. Swapping the two integers
            ' would still compile, and the service would read 42 as the user.
            Dim results() As Object = Me.Invoke("GetRecurringEscrowPaymentsLog", New Object() {Username, Password, MCUserID, RecurringChargeID})
            ' The cast throws InvalidCastException if the first result is some other type. If the
            ' response carries no value, results(0) is Nothing and the cast passes Nothing
            ' through.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Nothing is exempt from the uniqueness check on userState. This overload can therefore be
        ''' called again while an earlier call of the same operation is still running.
        ''' </summary>
        Public Overloads Sub GetRecurringEscrowPaymentsLogAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RecurringChargeID As Integer)
            Me.GetRecurringEscrowPaymentsLogAsync(Username, Password, MCUserID, RecurringChargeID, Nothing)
        End Sub

        ''' <summary>
        ''' The arguments are copied into the new object array before InvokeAsync returns. Changing
        ''' the caller's variables afterwards does not change what is sent.
        ''' </summary>
        Public Overloads Sub GetRecurringEscrowPaymentsLogAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RecurringChargeID As Integer, ByVal userState As Object)
            If (Me.GetRecurringEscrowPaymentsLogOperationCompleted Is Nothing) Then
                Me.GetRecurringEscrowPaymentsLogOperationCompleted = AddressOf Me.OnGetRecurringEscrowPaymentsLogOperationCompleted
            End If
            ' The operation name must equal the name of the method that carries the
            ' SoapDocumentMethod attribute, because the proxy looks up the binding by that name. A
            ' mismatch compiles but fails at run time when the call is made.
            Me.InvokeAsync("GetRecurringEscrowPaymentsLog", New Object() {Username, Password, MCUserID, RecurringChargeID}, Me.GetRecurringEscrowPaymentsLogOperationCompleted, userState)
        End Sub

        Private Sub OnGetRecurringEscrowPaymentsLogOperationCompleted(ByVal arg As Object)
            ' Testing the backing field first avoids building the event arguments when no one
            ' listens. RaiseEvent alone would also do nothing when the field is Nothing.
            If (Not (Me.GetRecurringEscrowPaymentsLogCompletedEvent) Is Nothing) Then
                ' The cast throws if arg is anything other than InvokeCompletedEventArgs, so this
                ' handler fits only callbacks started through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is passed whole, in the same layout Invoke returns. Element
                ' zero holds the returned DataSet, as in the synchronous function above.
                RaiseEvent GetRecurringEscrowPaymentsLogCompleted(Me, New GetRecurringEscrowPaymentsLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The request carries only credentials and MCUserID, three child elements, with no payment
        ''' or charge identifier to narrow it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetRecurringEscrowPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRecurringEscrowPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' The array must hold one element per parameter, in order. Here that is Username,
            ' Password and the integer MCUserID.
            Dim results() As Object = Me.Invoke("GetRecurringEscrowPayments", New Object() {Username, Password, MCUserID})
            ' A DataSet result can hold any number of tables, including none. This code does not
            ' inspect it before returning.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetRecurringEscrowPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Passing Nothing as the fourth argument selects the overload with a trailing
            ' userState, not a recursive call to this one.
            Me.GetRecurringEscrowPaymentsAsync(Username, Password, MCUserID, Nothing)
        End Sub

        Public Overloads Sub GetRecurringEscrowPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The callback is bound once per instance. Later calls skip the assignment and reuse
            ' the stored delegate.
            If (Me.GetRecurringEscrowPaymentsOperationCompleted Is Nothing) Then
                Me.GetRecurringEscrowPaymentsOperationCompleted = AddressOf Me.OnGetRecurringEscrowPaymentsOperationCompleted
            End If
            ' The call is queued and this method returns at once. The DataSet arrives later
            ' through the Completed event, not as a return value.
            Me.InvokeAsync("GetRecurringEscrowPayments", New Object() {Username, Password, MCUserID}, Me.GetRecurringEscrowPaymentsOperationCompleted, userState)
        End Sub

        Private Sub OnGetRecurringEscrowPaymentsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the response is discarded, and so is any error it carries.
            If (Not (Me.GetRecurringEscrowPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the same object the caller passed to the Async overload, or Nothing
                ' when the three-argument overload was used.
                RaiseEvent GetRecurringEscrowPaymentsCompleted(Me, New GetRecurringEscrowPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same three-element request shape as GetRecurringEscrowPayments, but sent under a
        ''' different action URI. Only the SOAPAction and the wrapper element name distinguish the
        ''' two requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEscrowAddPaymentDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEscrowAddPaymentDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' The argument array has exactly the shape of the previous operation. Copying it
            ' between the two methods is harmless only as long as their signatures stay identical.
            Dim results() As Object = Me.Invoke("GetEscrowAddPaymentDetails", New Object() {Username, Password, MCUserID})
            ' A fault or transport error has already been thrown by Invoke before this line, so
            ' reaching the cast means the call completed.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetEscrowAddPaymentDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.GetEscrowAddPaymentDetailsAsync(Username, Password, MCUserID, Nothing)
        End Sub

        Public Overloads Sub GetEscrowAddPaymentDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The delegate field is separate from the other operations' fields, so each operation
            ' gets its own callback.
            If (Me.GetEscrowAddPaymentDetailsOperationCompleted Is Nothing) Then
                Me.GetEscrowAddPaymentDetailsOperationCompleted = AddressOf Me.OnGetEscrowAddPaymentDetailsOperationCompleted
            End If
            ' Results are delivered later, to handlers of GetEscrowAddPaymentDetailsCompleted
            ' only, not to the events of other operations.
            Me.InvokeAsync("GetEscrowAddPaymentDetails", New Object() {Username, Password, MCUserID}, Me.GetEscrowAddPaymentDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetEscrowAddPaymentDetailsOperationCompleted(ByVal arg As Object)
            ' No handler means the result and any error are silently dropped.
            If (Not (Me.GetEscrowAddPaymentDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEscrowAddPaymentDetailsCompleted(Me, New GetEscrowAddPaymentDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation names its user argument UserID rather than MCUserID, so the request
        ''' element is UserID. Its response is deserialized into strucEscrowReportHeaders instead of
        ''' a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEscrowReportHeaders", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEscrowReportHeaders(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As strucEscrowReportHeaders
            ' The array holds four elements: Username, Password, UserID and PropertyID, in that
            ' order.
            Dim results() As Object = Me.Invoke("GetEscrowReportHeaders", New Object() {Username, Password, UserID, PropertyID})
            ' The response element must match the XML shape of strucEscrowReportHeaders for
            ' deserialization to succeed. Otherwise Invoke throws before this cast runs.
            Return CType(results(0),strucEscrowReportHeaders)
        End Function

        Public Overloads Sub GetEscrowReportHeadersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer)
            ' Nothing as userState lets several report-header requests run together without a
            ' uniqueness conflict.
            Me.GetEscrowReportHeadersAsync(Username, Password, UserID, PropertyID, Nothing)
        End Sub

        Public Overloads Sub GetEscrowReportHeadersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetEscrowReportHeadersOperationCompleted Is Nothing) Then
                Me.GetEscrowReportHeadersOperationCompleted = AddressOf Me.OnGetEscrowReportHeadersOperationCompleted
            End If
            ' The request is built from the four arguments now, and the reply arrives later
            ' through GetEscrowReportHeadersCompleted.
            Me.InvokeAsync("GetEscrowReportHeaders", New Object() {Username, Password, UserID, PropertyID}, Me.GetEscrowReportHeadersOperationCompleted, userState)
        End Sub

        Private Sub OnGetEscrowReportHeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEscrowReportHeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the deserialized strucEscrowReportHeaders as element zero when
                ' there is no error and no cancellation.
                RaiseEvent GetEscrowReportHeadersCompleted(Me, New GetEscrowReportHeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GetMCLogoURL sends no Username or Password elements. The request body holds a single int
        ''' child named UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCLogoURL", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCLogoURL(ByVal UserID As Integer) As String
            ' The one-element array must still be an object array, because Invoke always takes the
            ' arguments as an array.
            Dim results() As Object = Me.Invoke("GetMCLogoURL", New Object() {UserID})
            ' The returned String is passed on as received. This code does not check that it is a
            ' well-formed URL, and it can be Nothing when the response carries no value.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetMCLogoURLAsync(ByVal UserID As Integer)
            ' The one-argument form is the only way to start this call without supplying a
            ' userState.
            Me.GetMCLogoURLAsync(UserID, Nothing)
        End Sub

        Public Overloads Sub GetMCLogoURLAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetMCLogoURLOperationCompleted Is Nothing) Then
                Me.GetMCLogoURLOperationCompleted = AddressOf Me.OnGetMCLogoURLOperationCompleted
            End If
            ' Because this call carries no credentials, the only request content is the UserID
            ' value.
            Me.InvokeAsync("GetMCLogoURL", New Object() {UserID}, Me.GetMCLogoURLOperationCompleted, userState)
        End Sub

        Private Sub OnGetMCLogoURLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCLogoURLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Element zero of Results holds the String, or Nothing, that the service returned.
                RaiseEvent GetMCLogoURLCompleted(Me, New GetMCLogoURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' UserID is a String here while PropertyID is an Integer. ReturnAsHTML goes out as an
        ''' xs:boolean written as true or false. The returned string's format is decided by the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyAddress", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyAddress(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal PropertyID As Integer, ByVal ReturnAsHTML As Boolean) As String
            ' The array has five elements. ReturnAsHTML is last, so inserting a parameter before
            ' it would shift every later value.
            Dim results() As Object = Me.Invoke("GetPropertyAddress", New Object() {Username, Password, UserID, PropertyID, ReturnAsHTML})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetPropertyAddressAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal PropertyID As Integer, ByVal ReturnAsHTML As Boolean)
            ' The trailing Nothing goes to userState, not to ReturnAsHTML, because the
            ' six-argument overload puts userState after the Boolean.
            Me.GetPropertyAddressAsync(Username, Password, UserID, PropertyID, ReturnAsHTML, Nothing)
        End Sub

        Public Overloads Sub GetPropertyAddressAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal PropertyID As Integer, ByVal ReturnAsHTML As Boolean, ByVal userState As Object)
            If (Me.GetPropertyAddressOperationCompleted Is Nothing) Then
                Me.GetPropertyAddressOperationCompleted = AddressOf Me.OnGetPropertyAddressOperationCompleted
            End If
            ' The Boolean is boxed into the array along with the other values at the moment the
            ' call is queued.
            Me.InvokeAsync("GetPropertyAddress", New Object() {Username, Password, UserID, PropertyID, ReturnAsHTML}, Me.GetPropertyAddressOperationCompleted, userState)
        End Sub

        Private Sub OnGetPropertyAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyAddressCompleted(Me, New GetPropertyAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GetEscrowAccount takes seven values. Month and year are separate integers, and three
        ''' distinct IDs identify the management user, the owner and the property.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEscrowAccount", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEscrowAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal GetMonth As Integer, ByVal GetYear As Integer) As strucEscrowAccount
            ' No range check happens here. For example, GetMonth 13 is sent as 13, and any
            ' validation of month and year is left to the service.
            Dim results() As Object = Me.Invoke("GetEscrowAccount", New Object() {Username, Password, MCUserID, OwnerUserID, PropertyID, GetMonth, GetYear})
            ' The monthly and annual operations both return strucEscrowAccount, so code handling
            ' one result can also handle the other.
            Return CType(results(0),strucEscrowAccount)
        End Function

        Public Overloads Sub GetEscrowAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal GetMonth As Integer, ByVal GetYear As Integer)
            ' Eight arguments are forwarded. The last is Nothing for userState.
            Me.GetEscrowAccountAsync(Username, Password, MCUserID, OwnerUserID, PropertyID, GetMonth, GetYear, Nothing)
        End Sub

        Public Overloads Sub GetEscrowAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal GetMonth As Integer, ByVal GetYear As Integer, ByVal userState As Object)
            If (Me.GetEscrowAccountOperationCompleted Is Nothing) Then
                Me.GetEscrowAccountOperationCompleted = AddressOf Me.OnGetEscrowAccountOperationCompleted
            End If
            ' The seven values are serialized in this order as sibling elements inside the request
            ' wrapper.
            Me.InvokeAsync("GetEscrowAccount", New Object() {Username, Password, MCUserID, OwnerUserID, PropertyID, GetMonth, GetYear}, Me.GetEscrowAccountOperationCompleted, userState)
        End Sub

        Private Sub OnGetEscrowAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEscrowAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the same strucEscrowAccount in Results that the synchronous
                ' function would have returned.
                RaiseEvent GetEscrowAccountCompleted(Me, New GetEscrowAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The annual variant has no month and no owner ID argument. OwnerMode is a Boolean sent as
        ''' an element of its own.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEscrowAnnualAccount", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEscrowAnnualAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal GetYear As Integer, ByVal OwnerMode As Boolean) As strucEscrowAccount
            ' The array has six elements: Username, Password, MCUserID, PropertyID, GetYear and
            ' OwnerMode.
            Dim results() As Object = Me.Invoke("GetEscrowAnnualAccount", New Object() {Username, Password, MCUserID, PropertyID, GetYear, OwnerMode})
            Return CType(results(0),strucEscrowAccount)
        End Function

        Public Overloads Sub GetEscrowAnnualAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal GetYear As Integer, ByVal OwnerMode As Boolean)
            ' Forwards the six values with Nothing appended as userState.
            Me.GetEscrowAnnualAccountAsync(Username, Password, MCUserID, PropertyID, GetYear, OwnerMode, Nothing)
        End Sub

        Public Overloads Sub GetEscrowAnnualAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal GetYear As Integer, ByVal OwnerMode As Boolean, ByVal userState As Object)
            If (Me.GetEscrowAnnualAccountOperationCompleted Is Nothing) Then
                Me.GetEscrowAnnualAccountOperationCompleted = AddressOf Me.OnGetEscrowAnnualAccountOperationCompleted
            End If
            ' The call is queued with this operation's own completion delegate, so its result
            ' never reaches the monthly account event.
            Me.InvokeAsync("GetEscrowAnnualAccount", New Object() {Username, Password, MCUserID, PropertyID, GetYear, OwnerMode}, Me.GetEscrowAnnualAccountOperationCompleted, userState)
        End Sub

        Private Sub OnGetEscrowAnnualAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEscrowAnnualAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEscrowAnnualAccountCompleted(Me, New GetEscrowAnnualAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' ForceProcessDate is a Date, a value type, so it is always serialized, even when
        ''' ForceProcessDateForTesting is False. A caller passing Nothing for it sends
        ''' Date.MinValue.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AutoProcessRecurringCharges", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutoProcessRecurringCharges(ByVal Username As String, ByVal Password As String, ByVal ForceProcessDateForTesting As Boolean, ByVal ForceProcessDate As Date) As String
            ' The Boolean and the Date are both sent on every call. Whether the date is used is
            ' decided only by the service.
            Dim results() As Object = Me.Invoke("AutoProcessRecurringCharges", New Object() {Username, Password, ForceProcessDateForTesting, ForceProcessDate})
            ' The returned String is not interpreted here and no status is derived from it. An
            ' exception comes only from a SOAP fault or a transport error.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub AutoProcessRecurringChargesAsync(ByVal Username As String, ByVal Password As String, ByVal ForceProcessDateForTesting As Boolean, ByVal ForceProcessDate As Date)
            ' Nothing goes to userState. The forced date is forwarded unchanged even when the flag
            ' is False.
            Me.AutoProcessRecurringChargesAsync(Username, Password, ForceProcessDateForTesting, ForceProcessDate, Nothing)
        End Sub

        Public Overloads Sub AutoProcessRecurringChargesAsync(ByVal Username As String, ByVal Password As String, ByVal ForceProcessDateForTesting As Boolean, ByVal ForceProcessDate As Date, ByVal userState As Object)
            If (Me.AutoProcessRecurringChargesOperationCompleted Is Nothing) Then
                Me.AutoProcessRecurringChargesOperationCompleted = AddressOf Me.OnAutoProcessRecurringChargesOperationCompleted
            End If
            ' This call starts server-side processing and returns immediately. Its outcome is
            ' known only when AutoProcessRecurringChargesCompleted is raised.
            Me.InvokeAsync("AutoProcessRecurringCharges", New Object() {Username, Password, ForceProcessDateForTesting, ForceProcessDate}, Me.AutoProcessRecurringChargesOperationCompleted, userState)
        End Sub

        Private Sub OnAutoProcessRecurringChargesOperationCompleted(ByVal arg As Object)
            If (Not (Me.AutoProcessRecurringChargesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result in Results is passed through uninterpreted, as in the
                ' synchronous form.
                RaiseEvent AutoProcessRecurringChargesCompleted(Me, New AutoProcessRecurringChargesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This parameter is named UserName, not Username. Wrapped parameters are sent as elements
        ''' named after the parameter and XML names are case-sensitive, so this request carries a
        ''' UserName element where most others carry Username.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowProcessRecurringPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowProcessRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal RecurringPaymentID As Integer, ByVal dteMonth As Integer, ByVal dteYear As Integer, ByVal AutoProcess As Boolean) As String
            ' The array order must follow the signature; dteMonth and dteYear are sent as plain
            ' integers without a range check.
            Dim results() As Object = Me.Invoke("EscrowProcessRecurringPayment", New Object() {UserName, Password, MCUserID, StaffID, RecurringPaymentID, dteMonth, dteYear, AutoProcess})
            ' Any fault has already been thrown by Invoke, so the String reaching this line comes
            ' from a completed call.
            Return CType(results(0), String)
        End Function

        Public Overloads Sub EscrowProcessRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal RecurringPaymentID As Integer, ByVal dteMonth As Integer, ByVal dteYear As Integer, ByVal AutoProcess As Boolean)
            ' Nine arguments are forwarded. AutoProcess keeps its place before the trailing
            ' Nothing.
            Me.EscrowProcessRecurringPaymentAsync(UserName, Password, MCUserID, StaffID, RecurringPaymentID, dteMonth, dteYear, AutoProcess, Nothing)
        End Sub

        Public Overloads Sub EscrowProcessRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal RecurringPaymentID As Integer, ByVal dteMonth As Integer, ByVal dteYear As Integer, ByVal AutoProcess As Boolean, ByVal userState As Object)
            If (Me.EscrowProcessRecurringPaymentOperationCompleted Is Nothing) Then
                Me.EscrowProcessRecurringPaymentOperationCompleted = AddressOf Me.OnEscrowProcessRecurringPaymentOperationCompleted
            End If
            ' The eight values are boxed now, so later changes to the caller's variables do not
            ' affect the request.
            Me.InvokeAsync("EscrowProcessRecurringPayment", New Object() {UserName, Password, MCUserID, StaffID, RecurringPaymentID, dteMonth, dteYear, AutoProcess}, Me.EscrowProcessRecurringPaymentOperationCompleted, userState)
        End Sub

        Private Sub OnEscrowProcessRecurringPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.EscrowProcessRecurringPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the new argument object
                ' in the same order as in every other handler.
                RaiseEvent EscrowProcessRecurringPaymentCompleted(Me, New EscrowProcessRecurringPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' EscrowAddPayment takes seventeen parameters. Every identifier is an Integer, so none can
        ''' be omitted, and a caller with no value must still pass a number. Amount is a Decimal,
        ''' sent as xs:decimal without binary floating-point rounding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowAddPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowAddPayment(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal CleanID As Integer, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal WorkOrderID As Integer, ByVal GuestPaymentID As Integer, ByVal PaymentMethod As Integer) As String
            ' The order here must match the signature exactly. StatementDate goes out as an
            ' xs:dateTime value.
            Dim results() As Object = Me.Invoke("EscrowAddPayment", New Object() {UserName, Password, MCUserID, StaffID, PropertyID, StatementDate, Category, Description, Amount, ContactID, RecurringPaymentID, CleanID, InvoiceRowID, BookingID, WorkOrderID, GuestPaymentID, PaymentMethod})
            ' The String returned by the service is handed back unchanged. This code derives no
            ' success flag from it.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This overload forwards to the one taking a userState and passes Nothing, so its calls
        ''' cannot be told apart in a completion handler.
        ''' </summary>
        Public Overloads Sub EscrowAddPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal CleanID As Integer, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal WorkOrderID As Integer, ByVal GuestPaymentID As Integer, ByVal PaymentMethod As Integer)
            ' The seventeen values pass through in signature order, followed by Nothing as
            ' userState. Reordering any two Integer identifiers would still compile and would send
            ' the wrong value.
            Me.EscrowAddPaymentAsync(UserName, Password, MCUserID, StaffID, PropertyID, StatementDate, Category, Description, Amount, ContactID, RecurringPaymentID, CleanID, InvoiceRowID, BookingID, WorkOrderID, GuestPaymentID, PaymentMethod, Nothing)
        End Sub

    End Class

End Namespace
