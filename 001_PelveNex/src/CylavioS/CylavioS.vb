' Wraps a remote SOAP service as a client object: each remote operation gets a blocking Function
' that calls the base Invoke and casts the first result, a pair of Async Subs that start the same
' request through InvokeAsync, and a private handler that turns the finished request into a typed
' Completed event. Blocking calls return only after the HTTP round trip, while async calls return
' at once and report back later through their own event, with any error or cancellation carried in
' the event arguments instead of thrown. The constructor takes the endpoint URL from application
' settings, and the shadowed Url and UseDefaultCredentials properties share one flag so that
' default credentials switched on for a localhost endpoint are switched off again when the URL
' moves elsewhere, unless a caller chose them. The operation name strings passed to Invoke and
' InvokeAsync must stay equal to the method names, and handlers must be attached before an async
' call finishes.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioS
    
    ''' <summary>
    ''' Makes the debugger step over this class's members, keeps the forms designer from opening it
    ''' as a component surface, and names the SOAP binding together with the XML namespace that
    ''' every operation attribute below repeats for its request and response elements. The class
    ''' inherits SoapHttpClientProtocol, whose Invoke and InvokeAsync do the HTTP transport, XML
    ''' serialization and fault handling; the members here only add typed parameters, result casts
    ''' and event plumbing around those two calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CylavioSSoap", [Namespace]:="https://secure.cylavio.example/WebServices")>  _
    Public Class CylavioS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for IsRentPaymentEnabledAsync. It starts as Nothing, is created by
        ''' the Async method on its first use and then kept for the life of the instance. Every
        ''' OperationCompleted field below follows the same rule: one field per operation, each
        ''' bound to its own private On...OperationCompleted handler, so a finished request can only
        ''' raise the event that belongs to it.
        ''' </summary>
        Private IsRentPaymentEnabledOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllowOwnersToSeeOwnerBookingAmountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetACLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCCommissionPercentageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSuperSiteAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SignupNewUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateDefaultGuestOwnerQuoteTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EmailWelcomeToUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateNewUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEmailPollingUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetHAAccountDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveHAAccountDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAccessControlListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddAccessControlListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteAccessControlListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAccessControlListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAccessControlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserControlPasswordAlreadyExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserControlUsernameAlreadyExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOwnerAccessLevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteCreditCardOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCreditCardOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LiveMCTakeCCPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LiveMCAuthCCPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TakeLiveCCPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HasPEMFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomerCCSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like its siblings this is an instance field, so two client objects never share a
        ''' callback, and events raised by one client never reach handlers attached to another.
        ''' </summary>
        Private GetLicensedPropertyCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RestrictByIPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserAlreadyPaidActivationFeeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNewOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIPAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGoogleDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIPListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveIPListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebUpdateIPRestrictionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebDeleteIPRestrictionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebAddIPRestrictionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private WebSetIPRestrictionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBackupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSecurePropertyDetailsRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSecurePropertyDetailsRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSecurePropertyDetailsRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveSecurePropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveLBCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private iPhoneGetPropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLBCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCleaningReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPropertyDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInvoicePaymentContactsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsUserMCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ForgotPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AllowCCDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by a caller (True) or only switched on
        ''' by the constructor for a localhost endpoint (False). The Url setter reads it to decide
        ''' whether moving away from a local endpoint should also switch default credentials off
        ''' again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Points the client at the endpoint URL kept in the application's settings and picks the
        ''' credential mode from that URL. Each new instance reads the setting again, so a changed
        ''' setting affects only clients built afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter instead of writing the base
            ' property directly; its credential reset can only fire if the base URL already named
            ' a local endpoint, and any reset there merely leaves credentials off, which the next
            ' lines then keep or switch on.
            Me.Url = My.MySettings.Default.Cylavio_Property_Pro_CylavioS_CylavioS
            ' Parses the configured URL, so a value that is not a valid absolute URI makes the Uri
            ' constructor throw UriFormatException and construction fails. Only a localhost host
            ' on a port of 1024 or more counts as local: localhost on port 8080 does, localhost on
            ' the default HTTP port 80 does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowed property, which also sets the explicit flag to True as
                ' a side effect; the next line must run after this one to put the flag back to
                ' False.
                Me.UseDefaultCredentials = true
                ' False marks the credentials as switched on automatically, which lets the Url
                ' setter switch them off again if the client is later pointed away from localhost.
                ' Running these two lines in the other order would leave the flag True and the
                ' credentials stuck on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set True although nobody chose credentials;
                ' from then on the Url setter never changes UseDefaultCredentials on this
                ' instance, and the base class default stays in force.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than Overrides, so only code holding the object in a variable of this
        ''' class reaches this setter; code holding it as SoapHttpClientProtocol or another base
        ''' type sets the base URL directly and skips the credential rule. Every call made
        ''' afterwards uses whatever URL is current at that moment.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Switches default credentials off only when all three tests hold: the current
                ' base URL is local, nobody chose the credential setting, and the new URL is not
                ' local. Example: built for localhost on port 8080 (credentials on, flag False)
                ' and then set to a remote host, credentials go off; set instead to localhost on
                ' port 9090, they stay on. AndAlso stops at the first False, so the new value is
                ' only parsed when the first two tests pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False; going
                    ' through Me.UseDefaultCredentials would mark the setting as caller-chosen and
                    ' block later automatic changes.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the test, because the test needs the old
                ' MyBase.Url to know whether the client was on a local endpoint.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed wrapper whose only addition is recording that a caller chose the value, True or
        ''' False alike; once set here, the Url setter never changes credentials again for this
        ''' instance.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set even when the value assigned equals the current one, so merely reassigning
                ' the same value still stops the Url setter from resetting credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each IsRentPaymentEnabledAsync call when it ends, on the synchronization
        ''' context that was current when the call started, for example the UI thread of a forms
        ''' application. The sender is the client instance itself, so one handler can serve several
        ''' clients and tell them apart.
        ''' </summary>
        Public Event IsRentPaymentEnabledCompleted As IsRentPaymentEnabledCompletedEventHandler
        
        Public Event GetAllowOwnersToSeeOwnerBookingAmountCompleted As GetAllowOwnersToSeeOwnerBookingAmountCompletedEventHandler
        
        ''' <summary>
        ''' GetACLCompleted can be raised several times close together when several GetACLAsync
        ''' calls are in flight; each call raises it once, and handlers run in the order they were
        ''' added.
        ''' </summary>
        Public Event GetACLCompleted As GetACLCompletedEventHandler
        
        Public Event GetMCCommissionPercentageCompleted As GetMCCommissionPercentageCompletedEventHandler
        
        Public Event AddSuperSiteAgentCompleted As AddSuperSiteAgentCompletedEventHandler
        
        Public Event SignupNewUserCompleted As SignupNewUserCompletedEventHandler
        
        Public Event CreateDefaultGuestOwnerQuoteTemplatesCompleted As CreateDefaultGuestOwnerQuoteTemplatesCompletedEventHandler
        
        Public Event EmailWelcomeToUserCompleted As EmailWelcomeToUserCompletedEventHandler
        
        Public Event CreateNewUserCompleted As CreateNewUserCompletedEventHandler
        
        ''' <summary>
        ''' The DataSet delivered with this event is a new object built from that one reply, not
        ''' shared with other calls or with the blocking GetEmailPollingUsers.
        ''' </summary>
        Public Event GetEmailPollingUsersCompleted As GetEmailPollingUsersCompletedEventHandler
        
        Public Event GetHAAccountDetailsCompleted As GetHAAccountDetailsCompletedEventHandler
        
        Public Event SaveHAAccountDetailsCompleted As SaveHAAccountDetailsCompletedEventHandler
        
        Public Event GetAccessControlListCompleted As GetAccessControlListCompletedEventHandler
        
        Public Event AddAccessControlListCompleted As AddAccessControlListCompletedEventHandler
        
        Public Event DeleteAccessControlListCompleted As DeleteAccessControlListCompletedEventHandler
        
        Public Event UpdateAccessControlListCompleted As UpdateAccessControlListCompletedEventHandler
        
        Public Event UpdateAccessControlCompleted As UpdateAccessControlCompletedEventHandler
        
        Public Event UserControlPasswordAlreadyExistsCompleted As UserControlPasswordAlreadyExistsCompletedEventHandler
        
        Public Event UserControlUsernameAlreadyExistsCompleted As UserControlUsernameAlreadyExistsCompletedEventHandler
        
        Public Event GetOwnerAccessLevelCompleted As GetOwnerAccessLevelCompletedEventHandler
        
        Public Event DeleteCreditCardCompleted As DeleteCreditCardCompletedEventHandler
        
        Public Event UpdateCreditCardCompleted As UpdateCreditCardCompletedEventHandler
        
        Public Event LiveMCTakeCCPaymentCompleted As LiveMCTakeCCPaymentCompletedEventHandler
        
        Public Event LiveMCAuthCCPaymentCompleted As LiveMCAuthCCPaymentCompletedEventHandler
        
        ''' <summary>
        ''' A handler attached only after TakeLiveCCPaymentAsync has finished does not see that
        ''' call, because subscribers are checked at completion time, not when the call starts.
        ''' </summary>
        Public Event TakeLiveCCPaymentCompleted As TakeLiveCCPaymentCompletedEventHandler
        
        Public Event HasPEMFileCompleted As HasPEMFileCompletedEventHandler
        
        Public Event GetCustomerCCSummaryCompleted As GetCustomerCCSummaryCompletedEventHandler
        
        Public Event GetLicensedPropertyCountCompleted As GetLicensedPropertyCountCompletedEventHandler
        
        Public Event RestrictByIPCompleted As RestrictByIPCompletedEventHandler
        
        Public Event UserAlreadyPaidActivationFeeCompleted As UserAlreadyPaidActivationFeeCompletedEventHandler
        
        Public Event AddNewOrderCompleted As AddNewOrderCompletedEventHandler
        
        Public Event GetIPAddressCompleted As GetIPAddressCompletedEventHandler
        
        Public Event GetGoogleDetailsCompleted As GetGoogleDetailsCompletedEventHandler
        
        Public Event GetIPListCompleted As GetIPListCompletedEventHandler
        
        Public Event SaveIPListCompleted As SaveIPListCompletedEventHandler
        
        Public Event WebUpdateIPRestrictionCompleted As WebUpdateIPRestrictionCompletedEventHandler
        
        Public Event WebDeleteIPRestrictionCompleted As WebDeleteIPRestrictionCompletedEventHandler
        
        Public Event WebAddIPRestrictionCompleted As WebAddIPRestrictionCompletedEventHandler
        
        Public Event WebSetIPRestrictionCompleted As WebSetIPRestrictionCompletedEventHandler
        
        Public Event GetCDCompleted As GetCDCompletedEventHandler
        
        Public Event DataBackupCompleted As DataBackupCompletedEventHandler
        
        Public Event DeleteSecurePropertyDetailsRowCompleted As DeleteSecurePropertyDetailsRowCompletedEventHandler
        
        Public Event AddSecurePropertyDetailsRowCompleted As AddSecurePropertyDetailsRowCompletedEventHandler
        
        Public Event UpdateSecurePropertyDetailsRowCompleted As UpdateSecurePropertyDetailsRowCompletedEventHandler
        
        Public Event SaveSecurePropertyDetailsCompleted As SaveSecurePropertyDetailsCompletedEventHandler
        
        Public Event SaveLBCCompleted As SaveLBCCompletedEventHandler
        
        Public Event iPhoneGetPropertyDetailsCompleted As iPhoneGetPropertyDetailsCompletedEventHandler
        
        Public Event GetLBCCompleted As GetLBCCompletedEventHandler
        
        Public Event GetCleaningReportCompleted As GetCleaningReportCompletedEventHandler
        
        Public Event GetPropertyDetailsCompleted As GetPropertyDetailsCompletedEventHandler
        
        Public Event GetInvoicePaymentContactsCompleted As GetInvoicePaymentContactsCompletedEventHandler
        
        Public Event IsUserMCCompleted As IsUserMCCompletedEventHandler
        
        Public Event ForgotPasswordCompleted As ForgotPasswordCompletedEventHandler
        
        Public Event GetVersionCompleted As GetVersionCompletedEventHandler
        
        Public Event AllowCCDetailsCompleted As AllowCCDetailsCompletedEventHandler
        
        ''' <summary>
        ''' Only LogonAsync raises this event; the blocking Logon function returns its result
        ''' directly and never raises it.
        ''' </summary>
        Public Event LogonCompleted As LogonCompletedEventHandler
        
        ''' <summary>
        ''' SOAP metadata for the call: the first string is sent as the SOAPAction header, and
        ''' Literal use with Wrapped parameters puts each argument as a child element, named exactly
        ''' like the VB parameter, inside an element named after the operation. Renaming UserID here
        ''' would rename the XML element sent. With no other names given, the reply is read from an
        ''' element named after the operation plus Response, holding one named after the operation
        ''' plus Result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/IsRentPaymentEnabled", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsRentPaymentEnabled(ByVal UserID As Integer) As Boolean
            ' Blocks the calling thread for the whole round trip, up to the base Timeout. Invoke
            ' looks up this method's SOAP description by the name in the string, so the string
            ' must equal the Function's name exactly; the array lists the arguments in declaration
            ' order. A SOAP fault from the server is thrown as a SoapException, a network or HTTP
            ' failure as a WebException.
            Dim results() As Object = Me.Invoke("IsRentPaymentEnabled", New Object() {UserID})
            ' No operation in this class has ByRef parameters, so the results array holds just the
            ' return value at index 0. CType turns a Nothing into False instead of throwing, which
            ' means an absent value and a real False look the same to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the call with a Nothing user state; the completed event then reports a Nothing
        ''' UserState, and this call cannot be singled out later through CancelAsync with its own
        ''' token.
        ''' </summary>
        Public Overloads Sub IsRentPaymentEnabledAsync(ByVal UserID As Integer)
            Me.IsRentPaymentEnabledAsync(UserID, Nothing)
        End Sub
        
        Public Overloads Sub IsRentPaymentEnabledAsync(ByVal UserID As Integer, ByVal userState As Object)
            ' The callback is created on the first async call and reused afterwards; it is held
            ' per instance and points at OnIsRentPaymentEnabledOperationCompleted, which the base
            ' class calls when the request ends.
            If (Me.IsRentPaymentEnabledOperationCompleted Is Nothing) Then
                Me.IsRentPaymentEnabledOperationCompleted = AddressOf Me.OnIsRentPaymentEnabledOperationCompleted
            End If
            ' Returns at once. The base class records the synchronization context current at this
            ' moment and later runs the callback on it, so in a forms application the completed
            ' event arrives on the thread that started the call. Several calls may be in flight on
            ' the same client together.
            Me.InvokeAsync("IsRentPaymentEnabled", New Object() {UserID}, Me.IsRentPaymentEnabledOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome whether the request succeeded, failed or was cancelled, and
        ''' forwards all three through the one event, so handlers are the only place the outcome of
        ''' an async call can be seen.
        ''' </summary>
        Private Sub OnIsRentPaymentEnabledOperationCompleted(ByVal arg As Object)
            ' IsRentPaymentEnabledCompletedEvent is the hidden backing delegate that VB declares
            ' for the event; testing it skips building the arguments when no handler is attached,
            ' so a finished call with no subscriber is dropped without trace.
            If (Not (Me.IsRentPaymentEnabledCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs as the Object argument for
                ' callbacks started through InvokeAsync, which is what makes this cast hold.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the raw Results array together with Error, Cancelled
                ' and UserState; after a failure Error holds the exception and the Results array
                ' carries no usable Boolean.
                RaiseEvent IsRentPaymentEnabledCompleted(Me, New IsRentPaymentEnabledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same Boolean-returning, UserID-only shape as IsRentPaymentEnabled, but bound to its own
        ''' SOAPAction and wrapper element name, which is why it has its own method, callback field
        ''' and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetAllowOwnersToSeeOwnerBookingAmount", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllowOwnersToSeeOwnerBookingAmount(ByVal UserID As Integer) As Boolean
            ' Sends only the integer UserID, with no username or password argument, unlike most
            ' operations further down.
            Dim results() As Object = Me.Invoke("GetAllowOwnersToSeeOwnerBookingAmount", New Object() {UserID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetAllowOwnersToSeeOwnerBookingAmountAsync(ByVal UserID As Integer)
            Me.GetAllowOwnersToSeeOwnerBookingAmountAsync(UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both public overloads end up here, the only place that starts this request; the shorter
        ''' one exists only so callers can leave out userState.
        ''' </summary>
        Public Overloads Sub GetAllowOwnersToSeeOwnerBookingAmountAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetAllowOwnersToSeeOwnerBookingAmountOperationCompleted Is Nothing) Then
                Me.GetAllowOwnersToSeeOwnerBookingAmountOperationCompleted = AddressOf Me.OnGetAllowOwnersToSeeOwnerBookingAmountOperationCompleted
            End If
            Me.InvokeAsync("GetAllowOwnersToSeeOwnerBookingAmount", New Object() {UserID}, Me.GetAllowOwnersToSeeOwnerBookingAmountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A separate private handler per operation keeps completions apart: this one only ever
        ''' raises GetAllowOwnersToSeeOwnerBookingAmountCompleted, however many other operations are
        ''' running on the same client.
        ''' </summary>
        Private Sub OnGetAllowOwnersToSeeOwnerBookingAmountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllowOwnersToSeeOwnerBookingAmountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllowOwnersToSeeOwnerBookingAmountCompleted(Me, New GetAllowOwnersToSeeOwnerBookingAmountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Carries two credential-like strings: Username and Password first, then MCUserID, then
        ''' UserPassword. All four go as sibling child elements of the wrapper, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetACL", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetACL(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserPassword As String) As sAccessControl
            ' Invoke pairs each array entry with the method's parameter in the same position, not
            ' by name, so the array must list the values in exactly the declaration order.
            Dim results() As Object = Me.Invoke("GetACL", New Object() {Username, Password, MCUserID, UserPassword})
            ' The XmlSerializer builds the sAccessControl object from the reply element; this
            ' method passes it on without checking its contents.
            Return CType(results(0),sAccessControl)
        End Function
        
        Public Overloads Sub GetACLAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserPassword As String)
            Me.GetACLAsync(Username, Password, MCUserID, UserPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged as UserState in GetACLCompleted, which lets a handler
        ''' match a reply to one of several GetACL calls in flight; give each call its own object
        ''' when that matters, and give the same object to CancelAsync to stop that call.
        ''' </summary>
        Public Overloads Sub GetACLAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserPassword As String, ByVal userState As Object)
            If (Me.GetACLOperationCompleted Is Nothing) Then
                Me.GetACLOperationCompleted = AddressOf Me.OnGetACLOperationCompleted
            End If
            ' userState stays outside the argument array, so it never reaches the server; only the
            ' four operation values are serialized.
            Me.InvokeAsync("GetACL", New Object() {Username, Password, MCUserID, UserPassword}, Me.GetACLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetACLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetACLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When Error is set, the Results array carries no sAccessControl, so a handler
                ' must test Error before reading the result.
                RaiseEvent GetACLCompleted(Me, New GetACLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Decimal looked up by MCUserID alone; like the two Boolean operations above it
        ''' sends no username or password.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetMCCommissionPercentage", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCCommissionPercentage(ByVal MCUserID As Integer) As Decimal
            Dim results() As Object = Me.Invoke("GetMCCommissionPercentage", New Object() {MCUserID})
            ' The reply is read as an xsd:decimal into a Decimal, so a value such as 12.5 keeps
            ' its exact digits instead of a binary approximation; CType gives 0 when no value came
            ' back.
            Return CType(results(0),Decimal)
        End Function
        
        Public Overloads Sub GetMCCommissionPercentageAsync(ByVal MCUserID As Integer)
            Me.GetMCCommissionPercentageAsync(MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetMCCommissionPercentageAsync(ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetMCCommissionPercentageOperationCompleted Is Nothing) Then
                Me.GetMCCommissionPercentageOperationCompleted = AddressOf Me.OnGetMCCommissionPercentageOperationCompleted
            End If
            ' Only MCUserID goes into the argument array; the async request body is identical to
            ' the one the blocking version sends.
            Me.InvokeAsync("GetMCCommissionPercentage", New Object() {MCUserID}, Me.GetMCCommissionPercentageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCCommissionPercentageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCCommissionPercentageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any exception thrown by a handler surfaces on the thread that runs the handler,
                ' not in the code that called GetMCCommissionPercentageAsync.
                RaiseEvent GetMCCommissionPercentageCompleted(Me, New GetMCCommissionPercentageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nine parameters, all String except MCUserID; they become nine child elements of the
        ''' wrapper, in this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/AddSuperSiteAgent", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSuperSiteAgent(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal CompanyName As String) As Integer
            ' MCUserID is eighth, between LastName and CompanyName; moving an entry would send a
            ' value under another parameter's element name, since position decides which parameter
            ' each value fills.
            Dim results() As Object = Me.Invoke("AddSuperSiteAgent", New Object() {UserName, Password, Email, Telephone, Title, FirstName, LastName, MCUserID, CompanyName})
            ' Integer reply; CType turns an absent value into 0, so a caller testing for 0 cannot
            ' tell it from a real 0 sent by the server.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddSuperSiteAgentAsync(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal CompanyName As String)
            ' Forwards all nine values unchanged and appends Nothing as the user state.
            Me.AddSuperSiteAgentAsync(UserName, Password, Email, Telephone, Title, FirstName, LastName, MCUserID, CompanyName, Nothing)
        End Sub
        
        Public Overloads Sub AddSuperSiteAgentAsync(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal CompanyName As String, ByVal userState As Object)
            If (Me.AddSuperSiteAgentOperationCompleted Is Nothing) Then
                Me.AddSuperSiteAgentOperationCompleted = AddressOf Me.OnAddSuperSiteAgentOperationCompleted
            End If
            ' The async request carries exactly the same nine values as the blocking version; only
            ' the way the result comes back differs.
            Me.InvokeAsync("AddSuperSiteAgent", New Object() {UserName, Password, Email, Telephone, Title, FirstName, LastName, MCUserID, CompanyName}, Me.AddSuperSiteAgentOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSuperSiteAgentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSuperSiteAgentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSuperSiteAgentCompleted(Me, New AddSuperSiteAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eleven parameters; WebSignUp and SendWelcomeEmail are Booleans and are written as the
        ''' XML text true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/SignupNewUser", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SignupNewUser(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal UserType As String, ByVal WebSignUp As Boolean, ByVal SendWelcomeEmail As Boolean) As String
            ' Shares its leading fields with AddSuperSiteAgent up to MCUserID, then adds UserType,
            ' WebSignUp and SendWelcomeEmail where AddSuperSiteAgent has CompanyName.
            Dim results() As Object = Me.Invoke("SignupNewUser", New Object() {UserName, Password, Email, Telephone, Title, FirstName, LastName, MCUserID, UserType, WebSignUp, SendWelcomeEmail})
            ' The String reply is returned exactly as read; this client neither interprets nor
            ' checks it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SignupNewUserAsync(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal UserType As String, ByVal WebSignUp As Boolean, ByVal SendWelcomeEmail As Boolean)
            Me.SignupNewUserAsync(UserName, Password, Email, Telephone, Title, FirstName, LastName, MCUserID, UserType, WebSignUp, SendWelcomeEmail, Nothing)
        End Sub
        
        Public Overloads Sub SignupNewUserAsync(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal UserType As String, ByVal WebSignUp As Boolean, ByVal SendWelcomeEmail As Boolean, ByVal userState As Object)
            If (Me.SignupNewUserOperationCompleted Is Nothing) Then
                Me.SignupNewUserOperationCompleted = AddressOf Me.OnSignupNewUserOperationCompleted
            End If
            ' All eleven values travel in the same order as in the blocking call; Telephone sits
            ' fourth, between Email and Title.
            Me.InvokeAsync("SignupNewUser", New Object() {UserName, Password, Email, Telephone, Title, FirstName, LastName, MCUserID, UserType, WebSignUp, SendWelcomeEmail}, Me.SignupNewUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnSignupNewUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.SignupNewUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the String reply through the typed arguments instead of a
                ' return value.
                RaiseEvent SignupNewUserCompleted(Me, New SignupNewUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes Username, Password and UserID and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/CreateDefaultGuestOwnerQuoteTemplates", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDefaultGuestOwnerQuoteTemplates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As String
            Dim results() As Object = Me.Invoke("CreateDefaultGuestOwnerQuoteTemplates", New Object() {Username, Password, UserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateDefaultGuestOwnerQuoteTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.CreateDefaultGuestOwnerQuoteTemplatesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub CreateDefaultGuestOwnerQuoteTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.CreateDefaultGuestOwnerQuoteTemplatesOperationCompleted Is Nothing) Then
                Me.CreateDefaultGuestOwnerQuoteTemplatesOperationCompleted = AddressOf Me.OnCreateDefaultGuestOwnerQuoteTemplatesOperationCompleted
            End If
            ' The three arguments sit in the same order as in the blocking version, so both paths
            ' send the same XML body for the same inputs.
            Me.InvokeAsync("CreateDefaultGuestOwnerQuoteTemplates", New Object() {Username, Password, UserID}, Me.CreateDefaultGuestOwnerQuoteTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateDefaultGuestOwnerQuoteTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateDefaultGuestOwnerQuoteTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateDefaultGuestOwnerQuoteTemplatesCompleted(Me, New CreateDefaultGuestOwnerQuoteTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two Integers, MCUserID then OwnerUserID, and no username or password; because both are
        ''' Integer, swapping them would compile and silently send the wrong values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/EmailWelcomeToUser", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailWelcomeToUser(ByVal MCUserID As Integer, ByVal OwnerUserID As Integer) As String
            Dim results() As Object = Me.Invoke("EmailWelcomeToUser", New Object() {MCUserID, OwnerUserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub EmailWelcomeToUserAsync(ByVal MCUserID As Integer, ByVal OwnerUserID As Integer)
            Me.EmailWelcomeToUserAsync(MCUserID, OwnerUserID, Nothing)
        End Sub
        
        Public Overloads Sub EmailWelcomeToUserAsync(ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal userState As Object)
            If (Me.EmailWelcomeToUserOperationCompleted Is Nothing) Then
                Me.EmailWelcomeToUserOperationCompleted = AddressOf Me.OnEmailWelcomeToUserOperationCompleted
            End If
            ' Both IDs are boxed into the array when the call starts, so changing the caller's
            ' variables afterwards does not change what is sent.
            Me.InvokeAsync("EmailWelcomeToUser", New Object() {MCUserID, OwnerUserID}, Me.EmailWelcomeToUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmailWelcomeToUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmailWelcomeToUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EmailWelcomeToUserCompleted(Me, New EmailWelcomeToUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven parameters; compared with SignupNewUser it has no Telephone, UserType or Boolean
        ''' flags, and it ends at MCUserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/CreateNewUser", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateNewUser(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer) As String
            ' Email is third, straight after Password, and Title fourth; all are String, so a swap
            ' would not be caught at compile time.
            Dim results() As Object = Me.Invoke("CreateNewUser", New Object() {UserName, Password, Email, Title, FirstName, LastName, MCUserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateNewUserAsync(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer)
            Me.CreateNewUserAsync(UserName, Password, Email, Title, FirstName, LastName, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub CreateNewUserAsync(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.CreateNewUserOperationCompleted Is Nothing) Then
                Me.CreateNewUserOperationCompleted = AddressOf Me.OnCreateNewUserOperationCompleted
            End If
            ' The async path sends the same seven values; the String reply arrives in
            ' CreateNewUserCompleted.
            Me.InvokeAsync("CreateNewUser", New Object() {UserName, Password, Email, Title, FirstName, LastName, MCUserID}, Me.CreateNewUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateNewUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateNewUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateNewUserCompleted(Me, New CreateNewUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet; only Username and Password are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetEmailPollingUsers", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEmailPollingUsers(ByVal Username As String, ByVal Password As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetEmailPollingUsers", New Object() {Username, Password})
            ' A DataSet travels as its XML schema followed by a diffgram, and the serializer
            ' builds a new DataSet from them, so tables and columns are whatever the server's
            ' schema describes, not those of any typed DataSet on this side. CType of an absent
            ' value gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEmailPollingUsersAsync(ByVal Username As String, ByVal Password As String)
            Me.GetEmailPollingUsersAsync(Username, Password, Nothing)
        End Sub
        
        Public Overloads Sub GetEmailPollingUsersAsync(ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetEmailPollingUsersOperationCompleted Is Nothing) Then
                Me.GetEmailPollingUsersOperationCompleted = AddressOf Me.OnGetEmailPollingUsersOperationCompleted
            End If
            ' Two string arguments only; the reply DataSet arrives through
            ' GetEmailPollingUsersCompleted.
            Me.InvokeAsync("GetEmailPollingUsers", New Object() {Username, Password}, Me.GetEmailPollingUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEmailPollingUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEmailPollingUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEmailPollingUsersCompleted(Me, New GetEmailPollingUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads a DataSet for UserID using the Username and Password pair; SaveHAAccountDetails
        ''' below takes the same three leading values plus a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetHAAccountDetails", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHAAccountDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetHAAccountDetails", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetHAAccountDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetHAAccountDetailsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetHAAccountDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetHAAccountDetailsOperationCompleted Is Nothing) Then
                Me.GetHAAccountDetailsOperationCompleted = AddressOf Me.OnGetHAAccountDetailsOperationCompleted
            End If
            ' Same three values as the blocking call, in the same positions.
            Me.InvokeAsync("GetHAAccountDetails", New Object() {Username, Password, UserID}, Me.GetHAAccountDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHAAccountDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHAAccountDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHAAccountDetailsCompleted(Me, New GetHAAccountDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the DataSet ds with the call. Because a DataSet travels as a diffgram, each row's
        ''' state and original values go along, so calling AcceptChanges before sending changes what
        ''' arrives: every row would then be marked unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/SaveHAAccountDetails", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveHAAccountDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' ds is the fourth entry, and the array holds the same DataSet object the caller
            ' passed, since an Object array stores references.
            Dim results() As Object = Me.Invoke("SaveHAAccountDetails", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveHAAccountDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveHAAccountDetailsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SaveHAAccountDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveHAAccountDetailsOperationCompleted Is Nothing) Then
                Me.SaveHAAccountDetailsOperationCompleted = AddressOf Me.OnSaveHAAccountDetailsOperationCompleted
            End If
            ' The async form places the same four arguments in the array; the String reply comes
            ' back through SaveHAAccountDetailsCompleted.
            Me.InvokeAsync("SaveHAAccountDetails", New Object() {Username, Password, UserID, ds}, Me.SaveHAAccountDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveHAAccountDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveHAAccountDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveHAAccountDetailsCompleted(Me, New SaveHAAccountDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for UserID; the add, delete and update operations that follow take the
        ''' same Username, Password and UserID in their first three positions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetAccessControlList", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAccessControlList", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetAccessControlListAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetAccessControlListOperationCompleted Is Nothing) Then
                Me.GetAccessControlListOperationCompleted = AddressOf Me.OnGetAccessControlListOperationCompleted
            End If
            ' Credentials go first in the array, then UserID, matching the element order of the
            ' blocking call.
            Me.InvokeAsync("GetAccessControlList", New Object() {Username, Password, UserID}, Me.GetAccessControlListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAccessControlListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAccessControlListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAccessControlListCompleted(Me, New GetAccessControlListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Administrator is an Integer, not a Boolean, and is sent as an xsd:int; Description and
        ''' UserPassword are strings between UserID and Administrator.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/AddAccessControlList", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer) As String
            Dim results() As Object = Me.Invoke("AddAccessControlList", New Object() {Username, Password, UserID, Description, UserPassword, Administrator})
            ' The reply is a String; no new identifier comes back as an Integer here, unlike
            ' WebAddIPRestriction and AddSecurePropertyDetailsRow.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AddAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer)
            Me.AddAccessControlListAsync(Username, Password, UserID, Description, UserPassword, Administrator, Nothing)
        End Sub
        
        Public Overloads Sub AddAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer, ByVal userState As Object)
            If (Me.AddAccessControlListOperationCompleted Is Nothing) Then
                Me.AddAccessControlListOperationCompleted = AddressOf Me.OnAddAccessControlListOperationCompleted
            End If
            ' Six values in declaration order; userState is kept outside the request.
            Me.InvokeAsync("AddAccessControlList", New Object() {Username, Password, UserID, Description, UserPassword, Administrator}, Me.AddAccessControlListOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddAccessControlListOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddAccessControlListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddAccessControlListCompleted(Me, New AddAccessControlListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Names the entry by AccessControlID, which comes last, after UserPassword.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/DeleteAccessControlList", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer) As String
            ' UserID and AccessControlID are both Integer and sit third and fifth; mixing them up
            ' would compile and name the wrong entry.
            Dim results() As Object = Me.Invoke("DeleteAccessControlList", New Object() {Username, Password, UserID, UserPassword, AccessControlID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer)
            Me.DeleteAccessControlListAsync(Username, Password, UserID, UserPassword, AccessControlID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer, ByVal userState As Object)
            If (Me.DeleteAccessControlListOperationCompleted Is Nothing) Then
                Me.DeleteAccessControlListOperationCompleted = AddressOf Me.OnDeleteAccessControlListOperationCompleted
            End If
            ' Same five values as the blocking version, in the same order.
            Me.InvokeAsync("DeleteAccessControlList", New Object() {Username, Password, UserID, UserPassword, AccessControlID}, Me.DeleteAccessControlListOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteAccessControlListOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteAccessControlListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteAccessControlListCompleted(Me, New DeleteAccessControlListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet named dsA instead of single fields; the parameter name dsA is also
        ''' the element name the value travels under.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/UpdateAccessControlList", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsA As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("UpdateAccessControlList", New Object() {Username, Password, UserID, dsA})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsA As System.Data.DataSet)
            Me.UpdateAccessControlListAsync(Username, Password, UserID, dsA, Nothing)
        End Sub
        
        Public Overloads Sub UpdateAccessControlListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsA As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateAccessControlListOperationCompleted Is Nothing) Then
                Me.UpdateAccessControlListOperationCompleted = AddressOf Me.OnUpdateAccessControlListOperationCompleted
            End If
            ' The DataSet is the last of four entries; its rows go with their row states as part
            ' of the diffgram.
            Me.InvokeAsync("UpdateAccessControlList", New Object() {Username, Password, UserID, dsA}, Me.UpdateAccessControlListOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateAccessControlListOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateAccessControlListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateAccessControlListCompleted(Me, New UpdateAccessControlListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Field-by-field update: AccessControlID is fourth, before Description, UserPassword and
        ''' Administrator, which appear in the same order as in AddAccessControlList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/UpdateAccessControl", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAccessControl(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AccessControlID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer) As String
            ' Seven arguments; AccessControlID and Administrator are both Integer, so swapping
            ' them would compile and send the wrong values.
            Dim results() As Object = Me.Invoke("UpdateAccessControl", New Object() {Username, Password, UserID, AccessControlID, Description, UserPassword, Administrator})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateAccessControlAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AccessControlID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer)
            Me.UpdateAccessControlAsync(Username, Password, UserID, AccessControlID, Description, UserPassword, Administrator, Nothing)
        End Sub
        
        Public Overloads Sub UpdateAccessControlAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AccessControlID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer, ByVal userState As Object)
            If (Me.UpdateAccessControlOperationCompleted Is Nothing) Then
                Me.UpdateAccessControlOperationCompleted = AddressOf Me.OnUpdateAccessControlOperationCompleted
            End If
            ' The async request repeats the seven values exactly; the String reply arrives through
            ' UpdateAccessControlCompleted.
            Me.InvokeAsync("UpdateAccessControl", New Object() {Username, Password, UserID, AccessControlID, Description, UserPassword, Administrator}, Me.UpdateAccessControlOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateAccessControlOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateAccessControlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateAccessControlCompleted(Me, New UpdateAccessControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean check taking Username, Password, MCUserID, UserPassword and AccessControlID, in
        ''' that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/UserControlPasswordAlreadyExists", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserControlPasswordAlreadyExists(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("UserControlPasswordAlreadyExists", New Object() {Username, Password, MCUserID, UserPassword, AccessControlID})
            ' An absent value reads as False after CType, the same as a reply of False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UserControlPasswordAlreadyExistsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer)
            Me.UserControlPasswordAlreadyExistsAsync(Username, Password, MCUserID, UserPassword, AccessControlID, Nothing)
        End Sub
        
        Public Overloads Sub UserControlPasswordAlreadyExistsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer, ByVal userState As Object)
            If (Me.UserControlPasswordAlreadyExistsOperationCompleted Is Nothing) Then
                Me.UserControlPasswordAlreadyExistsOperationCompleted = AddressOf Me.OnUserControlPasswordAlreadyExistsOperationCompleted
            End If
            ' AccessControlID goes last, as in the blocking call.
            Me.InvokeAsync("UserControlPasswordAlreadyExists", New Object() {Username, Password, MCUserID, UserPassword, AccessControlID}, Me.UserControlPasswordAlreadyExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserControlPasswordAlreadyExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserControlPasswordAlreadyExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UserControlPasswordAlreadyExistsCompleted(Me, New UserControlPasswordAlreadyExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors UserControlPasswordAlreadyExists with UserControlUsername in the fourth position
        ''' instead of UserPassword; the element name changes with the parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/UserControlUsernameAlreadyExists", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserControlUsernameAlreadyExists(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserControlUsername As String, ByVal AccessControlID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("UserControlUsernameAlreadyExists", New Object() {Username, Password, MCUserID, UserControlUsername, AccessControlID})
            ' Boolean reply converted by CType, with an absent value reading as False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UserControlUsernameAlreadyExistsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserControlUsername As String, ByVal AccessControlID As Integer)
            Me.UserControlUsernameAlreadyExistsAsync(Username, Password, MCUserID, UserControlUsername, AccessControlID, Nothing)
        End Sub
        
        Public Overloads Sub UserControlUsernameAlreadyExistsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserControlUsername As String, ByVal AccessControlID As Integer, ByVal userState As Object)
            If (Me.UserControlUsernameAlreadyExistsOperationCompleted Is Nothing) Then
                Me.UserControlUsernameAlreadyExistsOperationCompleted = AddressOf Me.OnUserControlUsernameAlreadyExistsOperationCompleted
            End If
            ' Five values in the same order as the blocking call.
            Me.InvokeAsync("UserControlUsernameAlreadyExists", New Object() {Username, Password, MCUserID, UserControlUsername, AccessControlID}, Me.UserControlUsernameAlreadyExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserControlUsernameAlreadyExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserControlUsernameAlreadyExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UserControlUsernameAlreadyExistsCompleted(Me, New UserControlUsernameAlreadyExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an sOwnerAccessLevel object built by the serializer from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetOwnerAccessLevel", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerAccessLevel(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As sOwnerAccessLevel
            Dim results() As Object = Me.Invoke("GetOwnerAccessLevel", New Object() {Username, Password, UserID})
            Return CType(results(0),sOwnerAccessLevel)
        End Function
        
        Public Overloads Sub GetOwnerAccessLevelAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetOwnerAccessLevelAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetOwnerAccessLevelAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetOwnerAccessLevelOperationCompleted Is Nothing) Then
                Me.GetOwnerAccessLevelOperationCompleted = AddressOf Me.OnGetOwnerAccessLevelOperationCompleted
            End If
            ' Same three values as the blocking version; the object arrives in the event
            ' arguments.
            Me.InvokeAsync("GetOwnerAccessLevel", New Object() {Username, Password, UserID}, Me.GetOwnerAccessLevelOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerAccessLevelOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOwnerAccessLevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwnerAccessLevelCompleted(Me, New GetOwnerAccessLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only Username, Password and UserID; no card identifier is passed, so the request
        ''' names no particular card.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/DeleteCreditCard", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCreditCard(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As String
            Dim results() As Object = Me.Invoke("DeleteCreditCard", New Object() {Username, Password, UserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteCreditCardAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.DeleteCreditCardAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteCreditCardAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.DeleteCreditCardOperationCompleted Is Nothing) Then
                Me.DeleteCreditCardOperationCompleted = AddressOf Me.OnDeleteCreditCardOperationCompleted
            End If
            ' The async form sends the same three values; the String reply arrives through
            ' DeleteCreditCardCompleted.
            Me.InvokeAsync("DeleteCreditCard", New Object() {Username, Password, UserID}, Me.DeleteCreditCardOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteCreditCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteCreditCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteCreditCardCompleted(Me, New DeleteCreditCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Twelve parameters, all String except UserID. Card number, expiry month and year and
        ''' security code go as text exactly as given; this method neither trims, pads nor checks
        ''' them, so any format rules are the caller's.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/UpdateCreditCard", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCreditCard(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CardNumber As String, ByVal ExpiryMonth As String, ByVal ExpiryYear As String, ByVal SecCode As String, ByVal Address1 As String, ByVal NameOnCard As String, ByVal City As String, ByVal Zip As String, ByVal CardType As String) As String
            ' The order after UserID is CardNumber, ExpiryMonth, ExpiryYear, SecCode, Address1,
            ' NameOnCard, City, Zip, CardType; since all are String, a misplaced value compiles
            ' and is sent under the wrong element name.
            Dim results() As Object = Me.Invoke("UpdateCreditCard", New Object() {Username, Password, UserID, CardNumber, ExpiryMonth, ExpiryYear, SecCode, Address1, NameOnCard, City, Zip, CardType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateCreditCardAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CardNumber As String, ByVal ExpiryMonth As String, ByVal ExpiryYear As String, ByVal SecCode As String, ByVal Address1 As String, ByVal NameOnCard As String, ByVal City As String, ByVal Zip As String, ByVal CardType As String)
            ' Forwards all twelve values and appends Nothing as the user state.
            Me.UpdateCreditCardAsync(Username, Password, UserID, CardNumber, ExpiryMonth, ExpiryYear, SecCode, Address1, NameOnCard, City, Zip, CardType, Nothing)
        End Sub
        
        Public Overloads Sub UpdateCreditCardAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CardNumber As String, ByVal ExpiryMonth As String, ByVal ExpiryYear As String, ByVal SecCode As String, ByVal Address1 As String, ByVal NameOnCard As String, ByVal City As String, ByVal Zip As String, ByVal CardType As String, ByVal userState As Object)
            If (Me.UpdateCreditCardOperationCompleted Is Nothing) Then
                Me.UpdateCreditCardOperationCompleted = AddressOf Me.OnUpdateCreditCardOperationCompleted
            End If
            ' The async request carries the same twelve values in the same order.
            Me.InvokeAsync("UpdateCreditCard", New Object() {Username, Password, UserID, CardNumber, ExpiryMonth, ExpiryYear, SecCode, Address1, NameOnCard, City, Zip, CardType}, Me.UpdateCreditCardOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCreditCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCreditCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCreditCardCompleted(Me, New UpdateCreditCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Starts with PropertyID rather than the usual user name, takes the amount as a Decimal,
        ''' and carries three Booleans, SecurityDeposit, NotifyOwner and NotifyGuest, with
        ''' InvoiceNumber as a String at the end.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/LiveMCTakeCCPayment", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LiveMCTakeCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SecurityDeposit As Boolean, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal InvoiceNumber As String) As String
            ' Eleven values; CCPaymentID and BookingID are adjacent Integers, and Amount follows
            ' as a Decimal written with invariant formatting, a period as decimal separator
            ' whatever the local culture.
            Dim results() As Object = Me.Invoke("LiveMCTakeCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, SecurityDeposit, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, InvoiceNumber})
            ' The String reply is passed back unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LiveMCTakeCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SecurityDeposit As Boolean, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal InvoiceNumber As String)
            Me.LiveMCTakeCCPaymentAsync(PropertyID, UserName, Password, MCUserID, SecurityDeposit, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, InvoiceNumber, Nothing)
        End Sub
        
        Public Overloads Sub LiveMCTakeCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SecurityDeposit As Boolean, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal InvoiceNumber As String, ByVal userState As Object)
            If (Me.LiveMCTakeCCPaymentOperationCompleted Is Nothing) Then
                Me.LiveMCTakeCCPaymentOperationCompleted = AddressOf Me.OnLiveMCTakeCCPaymentOperationCompleted
            End If
            ' Same eleven values in the same order as the blocking call.
            Me.InvokeAsync("LiveMCTakeCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, SecurityDeposit, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, InvoiceNumber}, Me.LiveMCTakeCCPaymentOperationCompleted, userState)
        End Sub
        
        Private Sub OnLiveMCTakeCCPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.LiveMCTakeCCPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LiveMCTakeCCPaymentCompleted(Me, New LiveMCTakeCCPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same leading values as LiveMCTakeCCPayment but without SecurityDeposit and
        ''' InvoiceNumber; nine arguments in all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/LiveMCAuthCCPayment", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LiveMCAuthCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
            ' CCPaymentID sits fifth here instead of sixth, because SecurityDeposit is absent;
            ' code switching between the two calls has to adjust positions.
            Dim results() As Object = Me.Invoke("LiveMCAuthCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LiveMCAuthCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean)
            Me.LiveMCAuthCCPaymentAsync(PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, Nothing)
        End Sub
        
        Public Overloads Sub LiveMCAuthCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal userState As Object)
            If (Me.LiveMCAuthCCPaymentOperationCompleted Is Nothing) Then
                Me.LiveMCAuthCCPaymentOperationCompleted = AddressOf Me.OnLiveMCAuthCCPaymentOperationCompleted
            End If
            ' Nine values, matching the blocking call; the String reply arrives through
            ' LiveMCAuthCCPaymentCompleted.
            Me.InvokeAsync("LiveMCAuthCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest}, Me.LiveMCAuthCCPaymentOperationCompleted, userState)
        End Sub
        
        Private Sub OnLiveMCAuthCCPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.LiveMCAuthCCPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LiveMCAuthCCPaymentCompleted(Me, New LiveMCAuthCCPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes card data as a strucCardDetails object and the kind of transaction as an
        ''' enumTransactionType, and returns a strucPaymentResults; the serializer writes the enum
        ''' as the text name of its member, not its number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/TakeLiveCCPayment", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TakeLiveCCPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal CardDetails As strucCardDetails, ByVal TransactionType As enumTransactionType, ByVal Comments As String, ByVal Amount As Decimal) As strucPaymentResults
            ' CardDetails is written as a nested element with its own child elements;
            ' TransactionType, Comments and Amount follow in that order.
            Dim results() As Object = Me.Invoke("TakeLiveCCPayment", New Object() {UserName, Password, UserID, PropertyID, BookingID, CardDetails, TransactionType, Comments, Amount})
            ' The result object is built from the reply by the serializer and returned without
            ' checks.
            Return CType(results(0),strucPaymentResults)
        End Function
        
        Public Overloads Sub TakeLiveCCPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal CardDetails As strucCardDetails, ByVal TransactionType As enumTransactionType, ByVal Comments As String, ByVal Amount As Decimal)
            Me.TakeLiveCCPaymentAsync(UserName, Password, UserID, PropertyID, BookingID, CardDetails, TransactionType, Comments, Amount, Nothing)
        End Sub
        
        Public Overloads Sub TakeLiveCCPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal CardDetails As strucCardDetails, ByVal TransactionType As enumTransactionType, ByVal Comments As String, ByVal Amount As Decimal, ByVal userState As Object)
            If (Me.TakeLiveCCPaymentOperationCompleted Is Nothing) Then
                Me.TakeLiveCCPaymentOperationCompleted = AddressOf Me.OnTakeLiveCCPaymentOperationCompleted
            End If
            ' Same nine values; the strucPaymentResults object comes back through
            ' TakeLiveCCPaymentCompleted.
            Me.InvokeAsync("TakeLiveCCPayment", New Object() {UserName, Password, UserID, PropertyID, BookingID, CardDetails, TransactionType, Comments, Amount}, Me.TakeLiveCCPaymentOperationCompleted, userState)
        End Sub
        
        Private Sub OnTakeLiveCCPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.TakeLiveCCPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TakeLiveCCPaymentCompleted(Me, New TakeLiveCCPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean check with UserName, Password and UserID; the capital N in UserName is part of
        ''' the element name sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/HasPEMFile", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HasPEMFile(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("HasPEMFile", New Object() {UserName, Password, UserID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub HasPEMFileAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer)
            Me.HasPEMFileAsync(UserName, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub HasPEMFileAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.HasPEMFileOperationCompleted Is Nothing) Then
                Me.HasPEMFileOperationCompleted = AddressOf Me.OnHasPEMFileOperationCompleted
            End If
            ' Three values, as in the blocking call.
            Me.InvokeAsync("HasPEMFile", New Object() {UserName, Password, UserID}, Me.HasPEMFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnHasPEMFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.HasPEMFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HasPEMFileCompleted(Me, New HasPEMFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a strucCreditCardSummary for UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetCustomerCCSummary", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerCCSummary(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As strucCreditCardSummary
            Dim results() As Object = Me.Invoke("GetCustomerCCSummary", New Object() {UserName, Password, UserID})
            Return CType(results(0),strucCreditCardSummary)
        End Function
        
        Public Overloads Sub GetCustomerCCSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetCustomerCCSummaryAsync(UserName, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetCustomerCCSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetCustomerCCSummaryOperationCompleted Is Nothing) Then
                Me.GetCustomerCCSummaryOperationCompleted = AddressOf Me.OnGetCustomerCCSummaryOperationCompleted
            End If
            ' Same three values; the summary object is delivered in the event arguments.
            Me.InvokeAsync("GetCustomerCCSummary", New Object() {UserName, Password, UserID}, Me.GetCustomerCCSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomerCCSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerCCSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCustomerCCSummaryCompleted(Me, New GetCustomerCCSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an Integer and sends only UserName and Password, with no UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetLicensedPropertyCount", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLicensedPropertyCount(ByVal UserName As String, ByVal Password As String) As Integer
            Dim results() As Object = Me.Invoke("GetLicensedPropertyCount", New Object() {UserName, Password})
            ' A missing value gives 0 through CType, which cannot be told apart from a count of 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetLicensedPropertyCountAsync(ByVal UserName As String, ByVal Password As String)
            Me.GetLicensedPropertyCountAsync(UserName, Password, Nothing)
        End Sub
        
        Public Overloads Sub GetLicensedPropertyCountAsync(ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetLicensedPropertyCountOperationCompleted Is Nothing) Then
                Me.GetLicensedPropertyCountOperationCompleted = AddressOf Me.OnGetLicensedPropertyCountOperationCompleted
            End If
            ' Only the two strings go in the array.
            Me.InvokeAsync("GetLicensedPropertyCount", New Object() {UserName, Password}, Me.GetLicensedPropertyCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLicensedPropertyCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLicensedPropertyCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLicensedPropertyCountCompleted(Me, New GetLicensedPropertyCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an Integer rather than a Boolean for UserID; callers interpret the number
        ''' themselves.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/RestrictByIP", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RestrictByIP(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As Integer
            Dim results() As Object = Me.Invoke("RestrictByIP", New Object() {UserName, Password, UserID})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub RestrictByIPAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer)
            Me.RestrictByIPAsync(UserName, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub RestrictByIPAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.RestrictByIPOperationCompleted Is Nothing) Then
                Me.RestrictByIPOperationCompleted = AddressOf Me.OnRestrictByIPOperationCompleted
            End If
            ' Same three values as the blocking call.
            Me.InvokeAsync("RestrictByIP", New Object() {UserName, Password, UserID}, Me.RestrictByIPOperationCompleted, userState)
        End Sub
        
        Private Sub OnRestrictByIPOperationCompleted(ByVal arg As Object)
            If (Not (Me.RestrictByIPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RestrictByIPCompleted(Me, New RestrictByIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean check on UserName and Password only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/UserAlreadyPaidActivationFee", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserAlreadyPaidActivationFee(ByVal UserName As String, ByVal Password As String) As Boolean
            Dim results() As Object = Me.Invoke("UserAlreadyPaidActivationFee", New Object() {UserName, Password})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UserAlreadyPaidActivationFeeAsync(ByVal UserName As String, ByVal Password As String)
            Me.UserAlreadyPaidActivationFeeAsync(UserName, Password, Nothing)
        End Sub
        
        Public Overloads Sub UserAlreadyPaidActivationFeeAsync(ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.UserAlreadyPaidActivationFeeOperationCompleted Is Nothing) Then
                Me.UserAlreadyPaidActivationFeeOperationCompleted = AddressOf Me.OnUserAlreadyPaidActivationFeeOperationCompleted
            End If
            ' Two strings; the Boolean reply arrives through
            ' UserAlreadyPaidActivationFeeCompleted.
            Me.InvokeAsync("UserAlreadyPaidActivationFee", New Object() {UserName, Password}, Me.UserAlreadyPaidActivationFeeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserAlreadyPaidActivationFeeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserAlreadyPaidActivationFeeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UserAlreadyPaidActivationFeeCompleted(Me, New UserAlreadyPaidActivationFeeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nine parameters mixing a Decimal Amount, an enumPaymentType, four strings and two
        ''' Integers; PaymentApproved is an Integer, not a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/AddNewOrder", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewOrder(ByVal Username As String, ByVal Password As String, ByVal Amount As Decimal, ByVal PaymentType As enumPaymentType, ByVal Description As String, ByVal CouponCode As String, ByVal MerchantPaymentReference As String, ByVal NumProperties As Integer, ByVal PaymentApproved As Integer) As Integer
            ' PaymentType is written as the enum member's name, so a value cast from a number that
            ' matches no member cannot be serialized and the call fails with an
            ' InvalidOperationException while the request is being written.
            Dim results() As Object = Me.Invoke("AddNewOrder", New Object() {Username, Password, Amount, PaymentType, Description, CouponCode, MerchantPaymentReference, NumProperties, PaymentApproved})
            ' Integer reply, 0 when no value came back.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddNewOrderAsync(ByVal Username As String, ByVal Password As String, ByVal Amount As Decimal, ByVal PaymentType As enumPaymentType, ByVal Description As String, ByVal CouponCode As String, ByVal MerchantPaymentReference As String, ByVal NumProperties As Integer, ByVal PaymentApproved As Integer)
            Me.AddNewOrderAsync(Username, Password, Amount, PaymentType, Description, CouponCode, MerchantPaymentReference, NumProperties, PaymentApproved, Nothing)
        End Sub
        
        Public Overloads Sub AddNewOrderAsync(ByVal Username As String, ByVal Password As String, ByVal Amount As Decimal, ByVal PaymentType As enumPaymentType, ByVal Description As String, ByVal CouponCode As String, ByVal MerchantPaymentReference As String, ByVal NumProperties As Integer, ByVal PaymentApproved As Integer, ByVal userState As Object)
            If (Me.AddNewOrderOperationCompleted Is Nothing) Then
                Me.AddNewOrderOperationCompleted = AddressOf Me.OnAddNewOrderOperationCompleted
            End If
            ' Same nine values in the same order.
            Me.InvokeAsync("AddNewOrder", New Object() {Username, Password, Amount, PaymentType, Description, CouponCode, MerchantPaymentReference, NumProperties, PaymentApproved}, Me.AddNewOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewOrderCompleted(Me, New AddNewOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The one operation here without parameters; it sends no user ID and no credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetIPAddress", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPAddress() As String
            ' New Object(-1) {} is a zero-length array, since a VB array size gives the upper
            ' index and -1 means no elements; Invoke then sends an empty wrapper element.
            Dim results() As Object = Me.Invoke("GetIPAddress", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetIPAddressAsync()
            ' With no operation parameters, the short overload only supplies the Nothing user
            ' state.
            Me.GetIPAddressAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetIPAddressAsync(ByVal userState As Object)
            If (Me.GetIPAddressOperationCompleted Is Nothing) Then
                Me.GetIPAddressOperationCompleted = AddressOf Me.OnGetIPAddressOperationCompleted
            End If
            ' The async call sends the same empty argument array.
            Me.InvokeAsync("GetIPAddress", New Object(-1) {}, Me.GetIPAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIPAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIPAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetIPAddressCompleted(Me, New GetIPAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its second parameter is spelled password in lower case, so the element sent is password,
        ''' not Password as in most other operations; XML names are case-sensitive, so renaming the
        ''' parameter to match the others would change the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetGoogleDetails", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGoogleDetails(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer) As strucGoogle
            Dim results() As Object = Me.Invoke("GetGoogleDetails", New Object() {UserName, password, UserID})
            ' Returns a strucGoogle built from the reply.
            Return CType(results(0),strucGoogle)
        End Function
        
        Public Overloads Sub GetGoogleDetailsAsync(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer)
            Me.GetGoogleDetailsAsync(UserName, password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetGoogleDetailsAsync(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetGoogleDetailsOperationCompleted Is Nothing) Then
                Me.GetGoogleDetailsOperationCompleted = AddressOf Me.OnGetGoogleDetailsOperationCompleted
            End If
            ' Same three values, with the lower-case password element.
            Me.InvokeAsync("GetGoogleDetails", New Object() {UserName, password, UserID}, Me.GetGoogleDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGoogleDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGoogleDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGoogleDetailsCompleted(Me, New GetGoogleDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Also uses the lower-case password parameter, with UserName capitalised; it returns a
        ''' DataSet for UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetIPList", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPList(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetIPList", New Object() {UserName, password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetIPListAsync(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer)
            Me.GetIPListAsync(UserName, password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetIPListAsync(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetIPListOperationCompleted Is Nothing) Then
                Me.GetIPListOperationCompleted = AddressOf Me.OnGetIPListOperationCompleted
            End If
            ' The async request keeps the lower-case password element name of the blocking call.
            Me.InvokeAsync("GetIPList", New Object() {UserName, password, UserID}, Me.GetIPListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIPListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIPListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetIPListCompleted(Me, New GetIPListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike GetIPList, this one spells the pair Username and Password; it sends the DataSet
        ''' dsIP whole, with row states included in the diffgram.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/SaveIPList", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveIPList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsIP As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SaveIPList", New Object() {Username, Password, UserID, dsIP})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveIPListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsIP As System.Data.DataSet)
            Me.SaveIPListAsync(Username, Password, UserID, dsIP, Nothing)
        End Sub
        
        Public Overloads Sub SaveIPListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsIP As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveIPListOperationCompleted Is Nothing) Then
                Me.SaveIPListOperationCompleted = AddressOf Me.OnSaveIPListOperationCompleted
            End If
            ' Four values; the DataSet is last.
            Me.InvokeAsync("SaveIPList", New Object() {Username, Password, UserID, dsIP}, Me.SaveIPListOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveIPListOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveIPListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveIPListCompleted(Me, New SaveIPListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Changes the entry named by IPRestrictionRowID to IPAddress; the address is sent as a
        ''' string, unparsed and unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/WebUpdateIPRestriction", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebUpdateIPRestriction(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPRestrictionRowID As Integer, ByVal IPAddress As String) As String
            Dim results() As Object = Me.Invoke("WebUpdateIPRestriction", New Object() {Username, Password, UserID, IPRestrictionRowID, IPAddress})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub WebUpdateIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPRestrictionRowID As Integer, ByVal IPAddress As String)
            Me.WebUpdateIPRestrictionAsync(Username, Password, UserID, IPRestrictionRowID, IPAddress, Nothing)
        End Sub
        
        Public Overloads Sub WebUpdateIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPRestrictionRowID As Integer, ByVal IPAddress As String, ByVal userState As Object)
            If (Me.WebUpdateIPRestrictionOperationCompleted Is Nothing) Then
                Me.WebUpdateIPRestrictionOperationCompleted = AddressOf Me.OnWebUpdateIPRestrictionOperationCompleted
            End If
            ' Five values in the same order as the blocking call.
            Me.InvokeAsync("WebUpdateIPRestriction", New Object() {Username, Password, UserID, IPRestrictionRowID, IPAddress}, Me.WebUpdateIPRestrictionOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebUpdateIPRestrictionOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebUpdateIPRestrictionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebUpdateIPRestrictionCompleted(Me, New WebUpdateIPRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes one entry by IPRestrictionRowID; its four arguments match WebUpdateIPRestriction
        ''' without IPAddress.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/WebDeleteIPRestriction", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebDeleteIPRestriction(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPRestrictionRowID As Integer) As String
            Dim results() As Object = Me.Invoke("WebDeleteIPRestriction", New Object() {Username, Password, UserID, IPRestrictionRowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub WebDeleteIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPRestrictionRowID As Integer)
            Me.WebDeleteIPRestrictionAsync(Username, Password, UserID, IPRestrictionRowID, Nothing)
        End Sub
        
        Public Overloads Sub WebDeleteIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPRestrictionRowID As Integer, ByVal userState As Object)
            If (Me.WebDeleteIPRestrictionOperationCompleted Is Nothing) Then
                Me.WebDeleteIPRestrictionOperationCompleted = AddressOf Me.OnWebDeleteIPRestrictionOperationCompleted
            End If
            ' Same four values; the String reply arrives through WebDeleteIPRestrictionCompleted.
            Me.InvokeAsync("WebDeleteIPRestriction", New Object() {Username, Password, UserID, IPRestrictionRowID}, Me.WebDeleteIPRestrictionOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebDeleteIPRestrictionOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebDeleteIPRestrictionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebDeleteIPRestrictionCompleted(Me, New WebDeleteIPRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds an address and, unlike its update and delete siblings, returns an Integer instead
        ''' of a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/WebAddIPRestriction", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebAddIPRestriction(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPAddress As String) As Integer
            Dim results() As Object = Me.Invoke("WebAddIPRestriction", New Object() {Username, Password, UserID, IPAddress})
            ' An absent value becomes 0 through CType.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub WebAddIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPAddress As String)
            Me.WebAddIPRestrictionAsync(Username, Password, UserID, IPAddress, Nothing)
        End Sub
        
        Public Overloads Sub WebAddIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal IPAddress As String, ByVal userState As Object)
            If (Me.WebAddIPRestrictionOperationCompleted Is Nothing) Then
                Me.WebAddIPRestrictionOperationCompleted = AddressOf Me.OnWebAddIPRestrictionOperationCompleted
            End If
            ' Four values, the address last.
            Me.InvokeAsync("WebAddIPRestriction", New Object() {Username, Password, UserID, IPAddress}, Me.WebAddIPRestrictionOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebAddIPRestrictionOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebAddIPRestrictionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebAddIPRestrictionCompleted(Me, New WebAddIPRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Enabled is an Integer sent as xsd:int; any Integer value is passed through, not only 0
        ''' and 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/WebSetIPRestriction", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebSetIPRestriction(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Enabled As Integer) As String
            Dim results() As Object = Me.Invoke("WebSetIPRestriction", New Object() {Username, Password, UserID, Enabled})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub WebSetIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Enabled As Integer)
            Me.WebSetIPRestrictionAsync(Username, Password, UserID, Enabled, Nothing)
        End Sub
        
        Public Overloads Sub WebSetIPRestrictionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Enabled As Integer, ByVal userState As Object)
            If (Me.WebSetIPRestrictionOperationCompleted Is Nothing) Then
                Me.WebSetIPRestrictionOperationCompleted = AddressOf Me.OnWebSetIPRestrictionOperationCompleted
            End If
            ' Same four values as the blocking call.
            Me.InvokeAsync("WebSetIPRestriction", New Object() {Username, Password, UserID, Enabled}, Me.WebSetIPRestrictionOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebSetIPRestrictionOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebSetIPRestrictionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebSetIPRestrictionCompleted(Me, New WebSetIPRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes MCUserID, PropertyID and CCPID after the credentials and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetCD", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCD(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal CCPID As Integer) As System.Data.DataSet
            ' Three Integers in a row, ordered MCUserID, PropertyID, CCPID; a swap would compile
            ' and send the wrong IDs.
            Dim results() As Object = Me.Invoke("GetCD", New Object() {Username, Password, MCUserID, PropertyID, CCPID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCDAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal CCPID As Integer)
            Me.GetCDAsync(Username, Password, MCUserID, PropertyID, CCPID, Nothing)
        End Sub
        
        Public Overloads Sub GetCDAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal CCPID As Integer, ByVal userState As Object)
            If (Me.GetCDOperationCompleted Is Nothing) Then
                Me.GetCDOperationCompleted = AddressOf Me.OnGetCDOperationCompleted
            End If
            ' The async request keeps the same order of the three IDs.
            Me.InvokeAsync("GetCD", New Object() {Username, Password, MCUserID, PropertyID, CCPID}, Me.GetCDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCDCompleted(Me, New GetCDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BUProcess is of type BackupProcess and is serialized according to that type's
        ''' definition; the reply is a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/DataBackup", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataBackup(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As BackupProcess) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("DataBackup", New Object() {Username, Password, MCUserID, BUProcess})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DataBackupAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As BackupProcess)
            Me.DataBackupAsync(Username, Password, MCUserID, BUProcess, Nothing)
        End Sub
        
        Public Overloads Sub DataBackupAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As BackupProcess, ByVal userState As Object)
            If (Me.DataBackupOperationCompleted Is Nothing) Then
                Me.DataBackupOperationCompleted = AddressOf Me.OnDataBackupOperationCompleted
            End If
            ' Four values; the DataSet reply arrives through DataBackupCompleted.
            Me.InvokeAsync("DataBackup", New Object() {Username, Password, MCUserID, BUProcess}, Me.DataBackupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBackupOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataBackupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBackupCompleted(Me, New DataBackupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PropertyID comes before MCUserID here, the reverse of SaveSecurePropertyDetails; both
        ''' are Integer, so a mistake compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/DeleteSecurePropertyDetailsRow", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSecurePropertyDetailsRow(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal RowID As Integer) As String
            ' RowID is the last of five values.
            Dim results() As Object = Me.Invoke("DeleteSecurePropertyDetailsRow", New Object() {Username, Password, PropertyID, MCUserID, RowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteSecurePropertyDetailsRowAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal RowID As Integer)
            Me.DeleteSecurePropertyDetailsRowAsync(Username, Password, PropertyID, MCUserID, RowID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteSecurePropertyDetailsRowAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            If (Me.DeleteSecurePropertyDetailsRowOperationCompleted Is Nothing) Then
                Me.DeleteSecurePropertyDetailsRowOperationCompleted = AddressOf Me.OnDeleteSecurePropertyDetailsRowOperationCompleted
            End If
            ' Same five values in the same order.
            Me.InvokeAsync("DeleteSecurePropertyDetailsRow", New Object() {Username, Password, PropertyID, MCUserID, RowID}, Me.DeleteSecurePropertyDetailsRowOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteSecurePropertyDetailsRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSecurePropertyDetailsRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSecurePropertyDetailsRowCompleted(Me, New DeleteSecurePropertyDetailsRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eight parameters with an Integer reply; CategoryID and ContactID are Integers, with Item
        ''' and AccountReference as strings between them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/AddSecurePropertyDetailsRow", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSecurePropertyDetailsRow(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal ContactID As Integer) As Integer
            Dim results() As Object = Me.Invoke("AddSecurePropertyDetailsRow", New Object() {Username, Password, PropertyID, MCUserID, CategoryID, Item, AccountReference, ContactID})
            ' An absent value becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddSecurePropertyDetailsRowAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal ContactID As Integer)
            Me.AddSecurePropertyDetailsRowAsync(Username, Password, PropertyID, MCUserID, CategoryID, Item, AccountReference, ContactID, Nothing)
        End Sub
        
        Public Overloads Sub AddSecurePropertyDetailsRowAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal ContactID As Integer, ByVal userState As Object)
            If (Me.AddSecurePropertyDetailsRowOperationCompleted Is Nothing) Then
                Me.AddSecurePropertyDetailsRowOperationCompleted = AddressOf Me.OnAddSecurePropertyDetailsRowOperationCompleted
            End If
            ' Eight values, matching the blocking call.
            Me.InvokeAsync("AddSecurePropertyDetailsRow", New Object() {Username, Password, PropertyID, MCUserID, CategoryID, Item, AccountReference, ContactID}, Me.AddSecurePropertyDetailsRowOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSecurePropertyDetailsRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSecurePropertyDetailsRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSecurePropertyDetailsRowCompleted(Me, New AddSecurePropertyDetailsRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same eight leading values as AddSecurePropertyDetailsRow, with RowID appended last and a
        ''' String reply instead of an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/UpdateSecurePropertyDetailsRow", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSecurePropertyDetailsRow(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal ContactID As Integer, ByVal RowID As Integer) As String
            Dim results() As Object = Me.Invoke("UpdateSecurePropertyDetailsRow", New Object() {Username, Password, PropertyID, MCUserID, CategoryID, Item, AccountReference, ContactID, RowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateSecurePropertyDetailsRowAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal ContactID As Integer, ByVal RowID As Integer)
            Me.UpdateSecurePropertyDetailsRowAsync(Username, Password, PropertyID, MCUserID, CategoryID, Item, AccountReference, ContactID, RowID, Nothing)
        End Sub
        
        Public Overloads Sub UpdateSecurePropertyDetailsRowAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal ContactID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            If (Me.UpdateSecurePropertyDetailsRowOperationCompleted Is Nothing) Then
                Me.UpdateSecurePropertyDetailsRowOperationCompleted = AddressOf Me.OnUpdateSecurePropertyDetailsRowOperationCompleted
            End If
            ' Nine values, RowID last.
            Me.InvokeAsync("UpdateSecurePropertyDetailsRow", New Object() {Username, Password, PropertyID, MCUserID, CategoryID, Item, AccountReference, ContactID, RowID}, Me.UpdateSecurePropertyDetailsRowOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSecurePropertyDetailsRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSecurePropertyDetailsRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSecurePropertyDetailsRowCompleted(Me, New UpdateSecurePropertyDetailsRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MCUserID comes before PropertyID here; the rows go as one DataSet named
        ''' dsSecurePropertyDetailsRow.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/SaveSecurePropertyDetails", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSecurePropertyDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsSecurePropertyDetailsRow As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SaveSecurePropertyDetails", New Object() {Username, Password, MCUserID, PropertyID, dsSecurePropertyDetailsRow})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveSecurePropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsSecurePropertyDetailsRow As System.Data.DataSet)
            Me.SaveSecurePropertyDetailsAsync(Username, Password, MCUserID, PropertyID, dsSecurePropertyDetailsRow, Nothing)
        End Sub
        
        Public Overloads Sub SaveSecurePropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsSecurePropertyDetailsRow As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveSecurePropertyDetailsOperationCompleted Is Nothing) Then
                Me.SaveSecurePropertyDetailsOperationCompleted = AddressOf Me.OnSaveSecurePropertyDetailsOperationCompleted
            End If
            ' Five values, the DataSet last.
            Me.InvokeAsync("SaveSecurePropertyDetails", New Object() {Username, Password, MCUserID, PropertyID, dsSecurePropertyDetailsRow}, Me.SaveSecurePropertyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveSecurePropertyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveSecurePropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveSecurePropertyDetailsCompleted(Me, New SaveSecurePropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PropertyID is last, after the DataSet dsLBC, unlike GetLBC where it follows MCUserID
        ''' directly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/SaveLBC", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveLBC(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsLBC As System.Data.DataSet, ByVal PropertyID As Integer) As String
            Dim results() As Object = Me.Invoke("SaveLBC", New Object() {Username, Password, MCUserID, dsLBC, PropertyID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveLBCAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsLBC As System.Data.DataSet, ByVal PropertyID As Integer)
            Me.SaveLBCAsync(Username, Password, MCUserID, dsLBC, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub SaveLBCAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsLBC As System.Data.DataSet, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.SaveLBCOperationCompleted Is Nothing) Then
                Me.SaveLBCOperationCompleted = AddressOf Me.OnSaveLBCOperationCompleted
            End If
            ' Same five values, PropertyID still after the DataSet.
            Me.InvokeAsync("SaveLBC", New Object() {Username, Password, MCUserID, dsLBC, PropertyID}, Me.SaveLBCOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveLBCOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveLBCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveLBCCompleted(Me, New SaveLBCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an iPhoneGetPropertyDetailsResult; its handler is
        ''' OniPhoneGetPropertyDetailsOperationCompleted, following the same On-plus-operation
        ''' naming with the operation's lower-case first letter kept.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/iPhoneGetPropertyDetails", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function iPhoneGetPropertyDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As iPhoneGetPropertyDetailsResult
            Dim results() As Object = Me.Invoke("iPhoneGetPropertyDetails", New Object() {Username, Password, UserID, PropertyID})
            Return CType(results(0),iPhoneGetPropertyDetailsResult)
        End Function
        
        Public Overloads Sub iPhoneGetPropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer)
            Me.iPhoneGetPropertyDetailsAsync(Username, Password, UserID, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub iPhoneGetPropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.iPhoneGetPropertyDetailsOperationCompleted Is Nothing) Then
                Me.iPhoneGetPropertyDetailsOperationCompleted = AddressOf Me.OniPhoneGetPropertyDetailsOperationCompleted
            End If
            ' Four values as in the blocking call.
            Me.InvokeAsync("iPhoneGetPropertyDetails", New Object() {Username, Password, UserID, PropertyID}, Me.iPhoneGetPropertyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OniPhoneGetPropertyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.iPhoneGetPropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent iPhoneGetPropertyDetailsCompleted(Me, New iPhoneGetPropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads a DataSet for MCUserID and PropertyID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetLBC", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLBC(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLBC", New Object() {Username, Password, MCUserID, PropertyID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetLBCAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            Me.GetLBCAsync(Username, Password, MCUserID, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetLBCAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetLBCOperationCompleted Is Nothing) Then
                Me.GetLBCOperationCompleted = AddressOf Me.OnGetLBCOperationCompleted
            End If
            ' Same four values.
            Me.InvokeAsync("GetLBC", New Object() {Username, Password, MCUserID, PropertyID}, Me.GetLBCOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLBCOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLBCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLBCCompleted(Me, New GetLBCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' StartDate and EndDate go as xsd:dateTime text; a value's DateTime Kind decides whether a
        ''' time-zone offset is written, so a Local date and an Unspecified one with the same clock
        ''' time can arrive differently. Date is a value type, so an unset date sends
        ''' DateTime.MinValue rather than nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetCleaningReport", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCleaningReport(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer) As System.Data.DataSet
            ' CleanerID is the last value; nothing here checks that StartDate comes before
            ' EndDate.
            Dim results() As Object = Me.Invoke("GetCleaningReport", New Object() {Username, Password, MCUserID, StartDate, EndDate, CleanerID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCleaningReportAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer)
            Me.GetCleaningReportAsync(Username, Password, MCUserID, StartDate, EndDate, CleanerID, Nothing)
        End Sub
        
        Public Overloads Sub GetCleaningReportAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer, ByVal userState As Object)
            If (Me.GetCleaningReportOperationCompleted Is Nothing) Then
                Me.GetCleaningReportOperationCompleted = AddressOf Me.OnGetCleaningReportOperationCompleted
            End If
            ' Six values, the dates in the fourth and fifth positions.
            Me.InvokeAsync("GetCleaningReport", New Object() {Username, Password, MCUserID, StartDate, EndDate, CleanerID}, Me.GetCleaningReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCleaningReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCleaningReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCleaningReportCompleted(Me, New GetCleaningReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FullReport is a Boolean flag sent as true or false; the reply is a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetPropertyDetails", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FullReport As Boolean) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPropertyDetails", New Object() {Username, Password, MCUserID, PropertyID, FullReport})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FullReport As Boolean)
            Me.GetPropertyDetailsAsync(Username, Password, MCUserID, PropertyID, FullReport, Nothing)
        End Sub
        
        Public Overloads Sub GetPropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FullReport As Boolean, ByVal userState As Object)
            If (Me.GetPropertyDetailsOperationCompleted Is Nothing) Then
                Me.GetPropertyDetailsOperationCompleted = AddressOf Me.OnGetPropertyDetailsOperationCompleted
            End If
            ' Five values, FullReport last.
            Me.InvokeAsync("GetPropertyDetails", New Object() {Username, Password, MCUserID, PropertyID, FullReport}, Me.GetPropertyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyDetailsCompleted(Me, New GetPropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Username, Password and PropertyID only, with no user ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetInvoicePaymentContacts", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInvoicePaymentContacts(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetInvoicePaymentContacts", New Object() {Username, Password, PropertyID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetInvoicePaymentContactsAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer)
            Me.GetInvoicePaymentContactsAsync(Username, Password, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetInvoicePaymentContactsAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetInvoicePaymentContactsOperationCompleted Is Nothing) Then
                Me.GetInvoicePaymentContactsOperationCompleted = AddressOf Me.OnGetInvoicePaymentContactsOperationCompleted
            End If
            ' Same three values.
            Me.InvokeAsync("GetInvoicePaymentContacts", New Object() {Username, Password, PropertyID}, Me.GetInvoicePaymentContactsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInvoicePaymentContactsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetInvoicePaymentContactsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInvoicePaymentContactsCompleted(Me, New GetInvoicePaymentContactsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean check on Username, Password and UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/IsUserMC", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUserMC(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("IsUserMC", New Object() {Username, Password, UserID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsUserMCAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.IsUserMCAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub IsUserMCAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.IsUserMCOperationCompleted Is Nothing) Then
                Me.IsUserMCOperationCompleted = AddressOf Me.OnIsUserMCOperationCompleted
            End If
            ' Three values; the Boolean arrives through IsUserMCCompleted.
            Me.InvokeAsync("IsUserMC", New Object() {Username, Password, UserID}, Me.IsUserMCOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsUserMCOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsUserMCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsUserMCCompleted(Me, New IsUserMCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' EmailAddress comes first, then Username, and no password is sent; both are String, so
        ''' the order has to be kept by hand.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/ForgotPassword", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ForgotPassword(ByVal EmailAddress As String, ByVal Username As String) As String
            Dim results() As Object = Me.Invoke("ForgotPassword", New Object() {EmailAddress, Username})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ForgotPasswordAsync(ByVal EmailAddress As String, ByVal Username As String)
            Me.ForgotPasswordAsync(EmailAddress, Username, Nothing)
        End Sub
        
        Public Overloads Sub ForgotPasswordAsync(ByVal EmailAddress As String, ByVal Username As String, ByVal userState As Object)
            If (Me.ForgotPasswordOperationCompleted Is Nothing) Then
                Me.ForgotPasswordOperationCompleted = AddressOf Me.OnForgotPasswordOperationCompleted
            End If
            ' Two strings in the same order as the blocking call.
            Me.InvokeAsync("ForgotPassword", New Object() {EmailAddress, Username}, Me.ForgotPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnForgotPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.ForgotPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ForgotPasswordCompleted(Me, New ForgotPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The order is UserID, Username, Password, with the ID first unlike the credential-first
        ''' operations; the reply is a SecureVersionDetails object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/GetVersion", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVersion(ByVal UserID As Integer, ByVal Username As String, ByVal Password As String) As SecureVersionDetails
            Dim results() As Object = Me.Invoke("GetVersion", New Object() {UserID, Username, Password})
            Return CType(results(0),SecureVersionDetails)
        End Function
        
        Public Overloads Sub GetVersionAsync(ByVal UserID As Integer, ByVal Username As String, ByVal Password As String)
            Me.GetVersionAsync(UserID, Username, Password, Nothing)
        End Sub
        
        Public Overloads Sub GetVersionAsync(ByVal UserID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetVersionOperationCompleted Is Nothing) Then
                Me.GetVersionOperationCompleted = AddressOf Me.OnGetVersionOperationCompleted
            End If
            ' UserID stays first in the async request too.
            Me.InvokeAsync("GetVersion", New Object() {UserID, Username, Password}, Me.GetVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVersionCompleted(Me, New GetVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean check on Username, Password and UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/AllowCCDetails", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AllowCCDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("AllowCCDetails", New Object() {Username, Password, UserID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AllowCCDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.AllowCCDetailsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub AllowCCDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.AllowCCDetailsOperationCompleted Is Nothing) Then
                Me.AllowCCDetailsOperationCompleted = AddressOf Me.OnAllowCCDetailsOperationCompleted
            End If
            ' Same three values.
            Me.InvokeAsync("AllowCCDetails", New Object() {Username, Password, UserID}, Me.AllowCCDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAllowCCDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AllowCCDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AllowCCDetailsCompleted(Me, New AllowCCDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its first parameter is named UserID but typed String, unlike the Integer UserID
        ''' elsewhere, and is sent as text under the element name UserID. Three Booleans, WebApp,
        ''' PhoneApp and ForceRentalExchange, are interleaved with strings, so positions matter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://secure.cylavio.example/WebServices/Logon", RequestNamespace:="https://secure.cylavio.example/WebServices", ResponseNamespace:="https://secure.cylavio.example/WebServices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logon(ByVal UserID As String, ByVal Password As String, ByVal WebApp As Boolean, ByVal WebIPAddress As String, ByVal PhoneApp As Boolean, ByVal Version As String, ByVal UserPassword As String, ByVal ForceRentalExchange As Boolean) As SecureUsers
            ' Eight values in declaration order; UserPassword is seventh, after Version.
            Dim results() As Object = Me.Invoke("Logon", New Object() {UserID, Password, WebApp, WebIPAddress, PhoneApp, Version, UserPassword, ForceRentalExchange})
            ' Returns a SecureUsers object built from the reply.
            Return CType(results(0),SecureUsers)
        End Function
        
        Public Overloads Sub LogonAsync(ByVal UserID As String, ByVal Password As String, ByVal WebApp As Boolean, ByVal WebIPAddress As String, ByVal PhoneApp As Boolean, ByVal Version As String, ByVal UserPassword As String, ByVal ForceRentalExchange As Boolean)
            Me.LogonAsync(UserID, Password, WebApp, WebIPAddress, PhoneApp, Version, UserPassword, ForceRentalExchange, Nothing)
        End Sub
        
        Public Overloads Sub LogonAsync(ByVal UserID As String, ByVal Password As String, ByVal WebApp As Boolean, ByVal WebIPAddress As String, ByVal PhoneApp As Boolean, ByVal Version As String, ByVal UserPassword As String, ByVal ForceRentalExchange As Boolean, ByVal userState As Object)
            If (Me.LogonOperationCompleted Is Nothing) Then
                Me.LogonOperationCompleted = AddressOf Me.OnLogonOperationCompleted
            End If
            ' Same eight values as the blocking call.
            Me.InvokeAsync("Logon", New Object() {UserID, Password, WebApp, WebIPAddress, PhoneApp, Version, UserPassword, ForceRentalExchange}, Me.LogonOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogonOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogonCompleted(Me, New LogonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base CancelAsync is Protected; this Public Shadows wrapper exposes it. It cancels
        ''' the pending call started with the same userState, whose completed event then reports
        ''' Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL counts as local: the host must be localhost, compared without
        ''' regard to case, and the port must be 1024 or higher. Examples: localhost on port 8080
        ''' gives True, LOCALHOST on port 1024 gives True, localhost on port 80 gives False, and any
        ''' other host name or numeric address gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL, or one that is the String.Empty reference, returns False without
            ' being parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any other string must parse as an absolute URI, or the Uri constructor throws
            ' UriFormatException to the caller, either the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port, or the scheme's default when none is written, so a
            ' localhost URL without a port (80 for http, 443 for https) never counts as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
