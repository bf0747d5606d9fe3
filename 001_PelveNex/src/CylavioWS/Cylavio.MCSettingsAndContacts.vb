' Offers remote SOAP operations for escrow deletions, MC settings, an owner's minimum escrow
' balance, a default cleaner lookup, and contacts, staff and contact categories. Most operations
' have a blocking function and two asynchronous starters. A blocking call hands the operation name
' and an ordered argument array to the inherited Invoke, which sends a document/literal request,
' waits for the reply and returns an object array; element zero is cast to the declared type. An
' asynchronous call stores a callback delegate in a per-operation field, starts InvokeAsync with
' it, and that callback later raises the matching Completed event with results, error,
' cancellation flag and caller state. URL, credentials and timeouts come from the inherited
' protocol settings, so they must be set before any call.
Option Strict Off
Option Explicit On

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
        ''' The first argument becomes the SOAPAction header, and both namespaces qualify the
        ''' wrapper elements. With Literal use and Wrapped style, the request is one element named
        ''' after the operation, with one child per parameter named exactly as the VB parameter.
        ''' Renaming or re-casing a parameter therefore changes what goes over the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowDeleteTransaction", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowDeleteTransaction(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal TransactionID As Integer) As String
            ' Invoke finds this method's SOAP metadata by the name string, so it must match the
            ' function name. Arguments must be listed in parameter order because values are paired
            ' with parameters by position. A SOAP fault or transport failure is thrown from here,
            ' and nothing is returned.
            Dim results() As Object = Me.Invoke("EscrowDeleteTransaction", New Object() {UserName, Password, UserID, StaffID, PropertyID, TransactionID})
            ' Element zero holds the reply's return value, already deserialized as a string; CType
            ' only narrows it from Object.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as caller state, so a completion handler cannot tell two such concurrent
        ''' calls apart by UserState.
        ''' </summary>
        Public Overloads Sub EscrowDeleteTransactionAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal TransactionID As Integer)
            Me.EscrowDeleteTransactionAsync(UserName, Password, UserID, StaffID, PropertyID, TransactionID, Nothing)
        End Sub
        
        Public Overloads Sub EscrowDeleteTransactionAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal TransactionID As Integer, ByVal userState As Object)
            ' The callback delegate is built on first use and kept in the field. Every later
            ' asynchronous call on this proxy reuses that same delegate instead of allocating a
            ' new one.
            If (Me.EscrowDeleteTransactionOperationCompleted Is Nothing) Then
                Me.EscrowDeleteTransactionOperationCompleted = AddressOf Me.OnEscrowDeleteTransactionOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply, a fault or a cancellation arrives, the
            ' stored callback runs. userState is echoed back to that callback and is also the key
            ' CancelAsync uses to cancel this particular call.
            Me.InvokeAsync("EscrowDeleteTransaction", New Object() {UserName, Password, UserID, StaffID, PropertyID, TransactionID}, Me.EscrowDeleteTransactionOperationCompleted, userState)
        End Sub
        
        Private Sub OnEscrowDeleteTransactionOperationCompleted(ByVal arg As Object)
            ' The event's implicit backing delegate is Nothing while no handler is attached. In
            ' that case the outcome, including any error, is dropped without notice, so subscribe
            ' before starting the call.
            If (Not (Me.EscrowDeleteTransactionCompletedEvent) Is Nothing) Then
                ' The framework hands over the completion data typed as Object; this cast recovers
                ' the Results array, Error, Cancelled flag and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are copied unchanged into the operation's own args type, which
                ' is where handlers read the returned string or the error.
                RaiseEvent EscrowDeleteTransactionCompleted(Me, New EscrowDeleteTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding, with a four-element request whose last child is PaymentID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowDeleteRecurringPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowDeleteRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PaymentID As Integer) As String
            ' Example: credentials plus 12 and 345 are sent as UserName, Password, UserID=12 and
            ' PaymentID=345, in that order.
            Dim results() As Object = Me.Invoke("EscrowDeleteRecurringPayment", New Object() {UserName, Password, UserID, PaymentID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call without caller state by forwarding Nothing to the full overload.
        ''' </summary>
        Public Overloads Sub EscrowDeleteRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PaymentID As Integer)
            Me.EscrowDeleteRecurringPaymentAsync(UserName, Password, UserID, PaymentID, Nothing)
        End Sub
        
        Public Overloads Sub EscrowDeleteRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PaymentID As Integer, ByVal userState As Object)
            ' Lazily caches the callback for this operation, separately from every other
            ' operation's field.
            If (Me.EscrowDeleteRecurringPaymentOperationCompleted Is Nothing) Then
                Me.EscrowDeleteRecurringPaymentOperationCompleted = AddressOf Me.OnEscrowDeleteRecurringPaymentOperationCompleted
            End If
            ' Returns before the service answers; the outcome reaches callers only through the
            ' EscrowDeleteRecurringPaymentCompleted event.
            Me.InvokeAsync("EscrowDeleteRecurringPayment", New Object() {UserName, Password, UserID, PaymentID}, Me.EscrowDeleteRecurringPaymentOperationCompleted, userState)
        End Sub
        
        Private Sub OnEscrowDeleteRecurringPaymentOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the completion of this call is discarded.
            If (Not (Me.EscrowDeleteRecurringPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object wraps the same Results array, so its first element is the string
                ' the service returned.
                RaiseEvent EscrowDeleteRecurringPaymentCompleted(Me, New EscrowDeleteRecurringPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here the first parameter is spelled Username, unlike UserName in the escrow operations.
        ''' In wrapped literal style that spelling is the element name the service receives, so it
        ''' has to stay as written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveMCSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveMCSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsMCSettings As System.Data.DataSet) As String
            ' The DataSet goes over the wire as XML inside the dsMCSettings element, with its
            ' schema written alongside the rows so the service can rebuild the tables.
            Dim results() As Object = Me.Invoke("SaveMCSettings", New Object() {Username, Password, MCUserID, dsMCSettings})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short form that forwards Nothing as the caller state.
        ''' </summary>
        Public Overloads Sub SaveMCSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsMCSettings As System.Data.DataSet)
            Me.SaveMCSettingsAsync(Username, Password, MCUserID, dsMCSettings, Nothing)
        End Sub
        
        Public Overloads Sub SaveMCSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsMCSettings As System.Data.DataSet, ByVal userState As Object)
            ' The delegate field is filled only once per proxy instance; later calls reuse it.
            If (Me.SaveMCSettingsOperationCompleted Is Nothing) Then
                Me.SaveMCSettingsOperationCompleted = AddressOf Me.OnSaveMCSettingsOperationCompleted
            End If
            ' The DataSet reference travels in the argument array with the credentials and
            ' MCUserID, in the same positional order as the blocking call.
            Me.InvokeAsync("SaveMCSettings", New Object() {Username, Password, MCUserID, dsMCSettings}, Me.SaveMCSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveMCSettingsOperationCompleted(ByVal arg As Object)
            ' No handler means no notification; the saved result string is simply lost.
            If (Not (Me.SaveMCSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the service's string reply through the operation-specific args
                ' built from the same completion data.
                RaiseEvent SaveMCSettingsCompleted(Me, New SaveMCSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is typed Decimal, so a money amount keeps its exact decimal digits when read
        ''' from the XML response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerMinimumEscrowBalance", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerMinimumEscrowBalance(ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer) As Decimal
            Dim results() As Object = Me.Invoke("GetOwnerMinimumEscrowBalance", New Object() {UserName, Password, OwnerUserID, PropertyID})
            ' CType unboxes the Decimal. Under Visual Basic conversion rules, a Nothing in element
            ' zero would give 0 rather than an error, so callers cannot tell a zero balance from a
            ' missing one here.
            Return CType(results(0),Decimal)
        End Function
        
        Public Overloads Sub GetOwnerMinimumEscrowBalanceAsync(ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer)
            ' Forwards to the full overload with Nothing as the caller state.
            Me.GetOwnerMinimumEscrowBalanceAsync(UserName, Password, OwnerUserID, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetOwnerMinimumEscrowBalanceAsync(ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Creates the shared callback delegate only when the field is still empty.
            If (Me.GetOwnerMinimumEscrowBalanceOperationCompleted Is Nothing) Then
                Me.GetOwnerMinimumEscrowBalanceOperationCompleted = AddressOf Me.OnGetOwnerMinimumEscrowBalanceOperationCompleted
            End If
            ' OwnerUserID and PropertyID are sent as two separate integer elements, in that order,
            ' after the credentials.
            Me.InvokeAsync("GetOwnerMinimumEscrowBalance", New Object() {UserName, Password, OwnerUserID, PropertyID}, Me.GetOwnerMinimumEscrowBalanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerMinimumEscrowBalanceOperationCompleted(ByVal arg As Object)
            ' Skips raising the event, and any unboxing of the Decimal, when nobody listens.
            If (Not (Me.GetOwnerMinimumEscrowBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Decimal stays boxed in the Results array until a handler reads it from the
                ' args object.
                RaiseEvent GetOwnerMinimumEscrowBalanceCompleted(Me, New GetOwnerMinimumEscrowBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MCUserID is declared String here, so it is written as a text element. An ID of 42
        ''' travels as the characters "42".
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCSettings(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetMCSettings", New Object() {UserName, Password, MCUserID})
            ' The DataSet is rebuilt on the client from the schema and rows in the response; a
            ' Nothing result means the reply carried no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMCSettingsAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As String)
            ' Caller state defaults to Nothing.
            Me.GetMCSettingsAsync(UserName, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetMCSettingsAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As String, ByVal userState As Object)
            ' Lazily stores the completion callback, as the other operations do, in this
            ' operation's own field.
            If (Me.GetMCSettingsOperationCompleted Is Nothing) Then
                Me.GetMCSettingsOperationCompleted = AddressOf Me.OnGetMCSettingsOperationCompleted
            End If
            ' Three request values: the two credential strings and the text MCUserID.
            Me.InvokeAsync("GetMCSettings", New Object() {UserName, Password, MCUserID}, Me.GetMCSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCSettingsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the returned DataSet is never surfaced.
            If (Not (Me.GetMCSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object receives the raw Results array; the DataSet sits at index zero.
                RaiseEvent GetMCSettingsCompleted(Me, New GetMCSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is a single integer, with the property identified by MCUserID and PropertyID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDefaultCleaner", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultCleaner(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetDefaultCleaner", New Object() {Username, Password, MCUserID, PropertyID})
            ' The integer is unboxed from element zero. What it means, including any value for "no
            ' match", is decided by the service.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetDefaultCleanerAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            ' Forwards with Nothing for caller state.
            Me.GetDefaultCleanerAsync(Username, Password, MCUserID, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetDefaultCleanerAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The delegate is created once and reused for every later GetDefaultCleanerAsync call
            ' on this instance.
            If (Me.GetDefaultCleanerOperationCompleted Is Nothing) Then
                Me.GetDefaultCleanerOperationCompleted = AddressOf Me.OnGetDefaultCleanerOperationCompleted
            End If
            ' Arguments follow the blocking overload's order: Username, Password, MCUserID,
            ' PropertyID.
            Me.InvokeAsync("GetDefaultCleaner", New Object() {Username, Password, MCUserID, PropertyID}, Me.GetDefaultCleanerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDefaultCleanerOperationCompleted(ByVal arg As Object)
            ' A completion with no subscriber is ignored.
            If (Not (Me.GetDefaultCleanerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers see the service's error here if the call failed, since Error is passed
                ' through unchanged.
                RaiseEvent GetDefaultCleanerCompleted(Me, New GetDefaultCleanerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five request elements. ContactType and WebApp are passed through untouched, so any
        ''' filtering they imply happens in the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetContacts", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContacts(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactType As Integer, ByVal WebApp As Boolean) As System.Data.DataSet
            ' WebApp is serialized as an XML boolean, true or false, and is placed last in the
            ' array to match the signature.
            Dim results() As Object = Me.Invoke("GetContacts", New Object() {Username, Password, MCUserID, ContactType, WebApp})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetContactsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactType As Integer, ByVal WebApp As Boolean)
            ' Short overload with Nothing as the caller state.
            Me.GetContactsAsync(Username, Password, MCUserID, ContactType, WebApp, Nothing)
        End Sub
        
        Public Overloads Sub GetContactsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactType As Integer, ByVal WebApp As Boolean, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.GetContactsOperationCompleted Is Nothing) Then
                Me.GetContactsOperationCompleted = AddressOf Me.OnGetContactsOperationCompleted
            End If
            ' Same five values in the same order as the blocking call, plus the caller state.
            Me.InvokeAsync("GetContacts", New Object() {Username, Password, MCUserID, ContactType, WebApp}, Me.GetContactsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContactsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler is attached.
            If (Not (Me.GetContactsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The contacts DataSet reaches handlers through the Results array stored in the
                ' args object.
                RaiseEvent GetContactsCompleted(Me, New GetContactsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one contact as a DataSet, identified by MCUserID and ContactID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetContact", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContact(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer) As System.Data.DataSet
            ' ContactID is the fourth value and must stay after MCUserID to line up with the
            ' parameters.
            Dim results() As Object = Me.Invoke("GetContact", New Object() {Username, Password, MCUserID, ContactID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetContactAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer)
            ' Forwards Nothing as the caller state.
            Me.GetContactAsync(Username, Password, MCUserID, ContactID, Nothing)
        End Sub
        
        Public Overloads Sub GetContactAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer, ByVal userState As Object)
            ' Fills the callback field once per proxy instance.
            If (Me.GetContactOperationCompleted Is Nothing) Then
                Me.GetContactOperationCompleted = AddressOf Me.OnGetContactOperationCompleted
            End If
            ' Starts the request and returns before any reply.
            Me.InvokeAsync("GetContact", New Object() {Username, Password, MCUserID, ContactID}, Me.GetContactOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContactOperationCompleted(ByVal arg As Object)
            ' With no subscriber the result is discarded.
            If (Not (Me.GetContactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object carries Results, Error, Cancelled and UserState unchanged.
                RaiseEvent GetContactCompleted(Me, New GetContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation's third element is named UserID, not MCUserID, because the element name
        ''' is taken from the parameter name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteContact", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteContact(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer) As String
            ' Example: credentials plus 7 and 88 are sent as UserID=7 and ContactID=88; the
            ' service's string reply is returned.
            Dim results() As Object = Me.Invoke("DeleteContact", New Object() {Username, Password, UserID, ContactID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteContactAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer)
            ' Caller state defaults to Nothing.
            Me.DeleteContactAsync(Username, Password, UserID, ContactID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteContactAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer, ByVal userState As Object)
            ' Lazily creates the shared completion callback.
            If (Me.DeleteContactOperationCompleted Is Nothing) Then
                Me.DeleteContactOperationCompleted = AddressOf Me.OnDeleteContactOperationCompleted
            End If
            ' Positional order matches the blocking DeleteContact call.
            Me.InvokeAsync("DeleteContact", New Object() {Username, Password, UserID, ContactID}, Me.DeleteContactOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteContactOperationCompleted(ByVal arg As Object)
            ' Completion is dropped when no handler is attached.
            If (Not (Me.DeleteContactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the same string reply the blocking call would have returned.
                RaiseEvent DeleteContactCompleted(Me, New DeleteContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' VendorsOnly goes over the wire as an XML boolean, and the service decides how it narrows
        ''' the summary.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetContactSummary", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContactSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VendorsOnly As Boolean) As System.Data.DataSet
            ' The array order is credentials, MCUserID, then VendorsOnly.
            Dim results() As Object = Me.Invoke("GetContactSummary", New Object() {Username, Password, MCUserID, VendorsOnly})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetContactSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VendorsOnly As Boolean)
            ' Forwards Nothing as the caller state.
            Me.GetContactSummaryAsync(Username, Password, MCUserID, VendorsOnly, Nothing)
        End Sub
        
        Public Overloads Sub GetContactSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VendorsOnly As Boolean, ByVal userState As Object)
            ' The callback field is set once and reused.
            If (Me.GetContactSummaryOperationCompleted Is Nothing) Then
                Me.GetContactSummaryOperationCompleted = AddressOf Me.OnGetContactSummaryOperationCompleted
            End If
            ' Begins the request; the DataSet arrives later through GetContactSummaryCompleted.
            Me.InvokeAsync("GetContactSummary", New Object() {Username, Password, MCUserID, VendorsOnly}, Me.GetContactSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContactSummaryOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the summary DataSet is never delivered.
            If (Not (Me.GetContactSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in the operation's own args type for handlers.
                RaiseEvent GetContactSummaryCompleted(Me, New GetContactSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only credentials and MCUserID and returns the staff list as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetStaffMembers", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStaffMembers(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Three values in parameter order; element zero of the reply is the DataSet.
            Dim results() As Object = Me.Invoke("GetStaffMembers", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetStaffMembersAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Short form with Nothing as the caller state.
            Me.GetStaffMembersAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetStaffMembersAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.GetStaffMembersOperationCompleted Is Nothing) Then
                Me.GetStaffMembersOperationCompleted = AddressOf Me.OnGetStaffMembersOperationCompleted
            End If
            ' Returns immediately; the result is delivered by the GetStaffMembersCompleted event.
            Me.InvokeAsync("GetStaffMembers", New Object() {Username, Password, MCUserID}, Me.GetStaffMembersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStaffMembersOperationCompleted(ByVal arg As Object)
            ' The result is ignored when no handler listens.
            If (Not (Me.GetStaffMembersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStaffMembersCompleted(Me, New GetStaffMembersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-element request shape as GetStaffMembers, aimed at a different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetContactCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContactCategories(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' The operation name string must match this function's name for Invoke to find its
            ' SOAP metadata.
            Dim results() As Object = Me.Invoke("GetContactCategories", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetContactCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Forwards Nothing as the caller state.
            Me.GetContactCategoriesAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetContactCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The callback is cached per operation, so categories and subcategories each keep
            ' their own.
            If (Me.GetContactCategoriesOperationCompleted Is Nothing) Then
                Me.GetContactCategoriesOperationCompleted = AddressOf Me.OnGetContactCategoriesOperationCompleted
            End If
            Me.InvokeAsync("GetContactCategories", New Object() {Username, Password, MCUserID}, Me.GetContactCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContactCategoriesOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event and no result.
            If (Not (Me.GetContactCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetContactCategoriesCompleted(Me, New GetContactCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three-element request, as with GetContactCategories, but for a separate operation name
        ''' and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetContactSubCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContactSubCategories(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' The DataSet reply is cast from element zero.
            Dim results() As Object = Me.Invoke("GetContactSubCategories", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetContactSubCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Caller state defaults to Nothing.
            Me.GetContactSubCategoriesAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetContactSubCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' Fills the callback field only when it is still empty.
            If (Me.GetContactSubCategoriesOperationCompleted Is Nothing) Then
                Me.GetContactSubCategoriesOperationCompleted = AddressOf Me.OnGetContactSubCategoriesOperationCompleted
            End If
            ' Starts the asynchronous request with the three values in signature order.
            Me.InvokeAsync("GetContactSubCategories", New Object() {Username, Password, MCUserID}, Me.GetContactSubCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContactSubCategoriesOperationCompleted(ByVal arg As Object)
            ' Completion is discarded without a handler.
            If (Not (Me.GetContactSubCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the subcategories DataSet through the args object's Results.
                RaiseEvent GetContactSubCategoriesCompleted(Me, New GetContactSubCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends fourteen request elements, each named after its parameter, and returns an integer
        ''' from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddContact", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddContact(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal EmailAddress As String, ByVal Telephone As String, ByVal FileAs As String, ByVal Category As Integer, ByVal SubCategory As Integer, ByVal Notes As String, ByVal Address As String) As Integer
            ' The array must track the signature exactly. Category and SubCategory are the
            ' eleventh and twelfth values; swapping them would send each under the other's element
            ' name with no compile error, since both are Integer.
            Dim results() As Object = Me.Invoke("AddContact", New Object() {Username, Password, MCUserID, Title, FirstName, LastName, CompanyName, EmailAddress, Telephone, FileAs, Category, SubCategory, Notes, Address})
            ' The service's integer reply is unboxed from element zero and returned as is.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddContactAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal EmailAddress As String, ByVal Telephone As String, ByVal FileAs As String, ByVal Category As Integer, ByVal SubCategory As Integer, ByVal Notes As String, ByVal Address As String)
            ' Forwards all fourteen arguments unchanged and adds Nothing as the caller state.
            Me.AddContactAsync(Username, Password, MCUserID, Title, FirstName, LastName, CompanyName, EmailAddress, Telephone, FileAs, Category, SubCategory, Notes, Address, Nothing)
        End Sub
        
    End Class
    
End Namespace
