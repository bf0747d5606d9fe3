' Exposes remote SOAP operations for guest payments, card payments, refunds, declines and escrow
' bookkeeping as ordinary methods on a client proxy that inherits from SoapHttpClientProtocol.
' Most operations come in three shapes. A blocking function calls Invoke and casts the first
' result. An Async overload without state forwards Nothing as the state. An Async overload with
' state lazily sets a per-operation callback delegate and calls InvokeAsync. When an asynchronous
' call finishes, the base class calls the matching private On...OperationCompleted handler, which
' wraps the raw InvokeCompletedEventArgs in a typed args object and raises the public ...Completed
' event. Every argument array must list values in the same order as the parameters of the method
' that builds it.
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
        ''' Starts the escrow assignment call without blocking, and returns as soon as the request
        ''' is queued. The outcome arrives only through the AssignCCPaymentToEscrowCompleted event.
        ''' The userState object is passed through unchanged into the completed event args, so a
        ''' caller running several calls can tell which completion belongs to which request.
        ''' </summary>
        Public Overloads Sub AssignCCPaymentToEscrowAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CCPaymentRowID As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal EscrowDate As Date, ByVal GuestName As String, ByVal BookingID As Integer, ByVal EnterIntoEscrow As Boolean, ByVal DeductCCCharges As Boolean, ByVal EnterGuestPayment As Boolean, ByVal userState As Object)
            ' Creates the callback delegate on the first call only and reuses it afterwards, so
            ' repeated calls do not allocate a new delegate each time.
            If (Me.AssignCCPaymentToEscrowOperationCompleted Is Nothing) Then
                Me.AssignCCPaymentToEscrowOperationCompleted = AddressOf Me.OnAssignCCPaymentToEscrowOperationCompleted
            End If
            ' The fourteen values are placed in the array in exactly the order of this method's
            ' parameters, because the base class matches array slots to SOAP parameters by
            ' position. Reordering them would send, for example, the Amount under the wrong
            ' element name.
            Me.InvokeAsync("AssignCCPaymentToEscrow", New Object() {Username, Password, MCUserID, StaffID, PropertyID, CCPaymentRowID, Description, Amount, EscrowDate, GuestName, BookingID, EnterIntoEscrow, DeductCCCharges, EnterGuestPayment}, Me.AssignCCPaymentToEscrowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the asynchronous call. The arg it receives is always
        ''' an InvokeCompletedEventArgs, which carries the results array, any error, the cancelled
        ''' flag and the caller's state.
        ''' </summary>
        Private Sub OnAssignCCPaymentToEscrowOperationCompleted(ByVal arg As Object)
            ' When no handler is attached to the event, the result, including any error, is
            ' dropped silently and nothing is raised.
            If (Not (Me.AssignCCPaymentToEscrowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the four raw values into the operation-specific args type, so
                ' subscribers can read a typed result instead of indexing into an object array.
                RaiseEvent AssignCCPaymentToEscrowCompleted(Me, New AssignCCPaymentToEscrowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the parameters travel as child elements of a wrapper
        ''' element named after the operation, and the first string becomes the SOAPAction header
        ''' that the server uses to route the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddGuestPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddGuestPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal C1Amount As Decimal, ByVal PaymentReceivedDate As Date, ByVal Description As String, ByVal PaymentMethod As eGuestPaymentMethod, ByVal PaymentType As ePaymentType) As Integer
            ' Blocks until the server replies. A SOAP fault from the server surfaces here as a
            ' SoapException rather than as a return value. PropertyID comes first in this
            ' operation, unlike SaveGuestPayments, where UserName comes first.
            Dim results() As Object = Me.Invoke("AddGuestPayment", New Object() {PropertyID, UserName, Password, MCUserID, OwnerUserID, BookingID, C1Amount, PaymentReceivedDate, Description, PaymentMethod, PaymentType})
            ' The server's return value is the first slot of the results array, and it is
            ' converted to Integer.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the state, so completions from overlapping
        ''' calls made through it cannot be told apart by state.
        ''' </summary>
        Public Overloads Sub AddGuestPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal C1Amount As Decimal, ByVal PaymentReceivedDate As Date, ByVal Description As String, ByVal PaymentMethod As eGuestPaymentMethod, ByVal PaymentType As ePaymentType)
            Me.AddGuestPaymentAsync(PropertyID, UserName, Password, MCUserID, OwnerUserID, BookingID, C1Amount, PaymentReceivedDate, Description, PaymentMethod, PaymentType, Nothing)
        End Sub
        
        Public Overloads Sub AddGuestPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal C1Amount As Decimal, ByVal PaymentReceivedDate As Date, ByVal Description As String, ByVal PaymentMethod As eGuestPaymentMethod, ByVal PaymentType As ePaymentType, ByVal userState As Object)
            If (Me.AddGuestPaymentOperationCompleted Is Nothing) Then
                Me.AddGuestPaymentOperationCompleted = AddressOf Me.OnAddGuestPaymentOperationCompleted
            End If
            ' PaymentMethod and PaymentType are sent as enum values here, whereas SaveGuestPayment
            ' takes the same concepts as plain Integers. Callers must convert accordingly when
            ' switching between the two operations.
            Me.InvokeAsync("AddGuestPayment", New Object() {PropertyID, UserName, Password, MCUserID, OwnerUserID, BookingID, C1Amount, PaymentReceivedDate, Description, PaymentMethod, PaymentType}, Me.AddGuestPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same completion pattern as the other handlers: check for subscribers, cast, wrap and
        ''' raise.
        ''' </summary>
        Private Sub OnAddGuestPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddGuestPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddGuestPaymentCompleted(Me, New AddGuestPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet is serialized into the SOAP body as XML, so any rows and tables the caller
        ''' has added travel with the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveGuestPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveGuestPayments(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As System.Data.DataSet) As String
            ' UserName and Password lead this array, followed by the user, property and booking
            ' identifiers and finally the DataSet. The order mirrors the signature above.
            Dim results() As Object = Me.Invoke("SaveGuestPayments", New Object() {UserName, Password, UserID, PropertyID, BookingID, ds})
            ' The string reply is returned as is. Its content is defined by the server, and the
            ' caller must interpret it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the stateful overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub SaveGuestPaymentsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveGuestPaymentsAsync(UserName, Password, UserID, PropertyID, BookingID, ds, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is assigned lazily and shared by all SaveGuestPayments async calls on this
        ''' proxy instance.
        ''' </summary>
        Public Overloads Sub SaveGuestPaymentsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveGuestPaymentsOperationCompleted Is Nothing) Then
                Me.SaveGuestPaymentsOperationCompleted = AddressOf Me.OnSaveGuestPaymentsOperationCompleted
            End If
            ' The same DataSet reference is queued for serialization, so changing it before the
            ' request is sent could alter what is transmitted.
            Me.InvokeAsync("SaveGuestPayments", New Object() {UserName, Password, UserID, PropertyID, BookingID, ds}, Me.SaveGuestPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveGuestPaymentsCompleted only if something is listening. Otherwise the reply is
        ''' discarded.
        ''' </summary>
        Private Sub OnSaveGuestPaymentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveGuestPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveGuestPaymentsCompleted(Me, New SaveGuestPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Singular counterpart of SaveGuestPayments, sending one payment as scalar fields instead
        ''' of a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveGuestPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveGuestPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PaymentType As Integer, ByVal PaymentMethod As Integer, ByVal GuestPaymentID As Integer, ByVal BookingID As Integer, ByVal C1Amount As Decimal, ByVal C2Amount As Decimal, ByVal PaymentReceivedDate As Date, ByVal Description As String) As String
            ' Twelve values in signature order: C1Amount and C2Amount sit next to each other, so
            ' swapping them in the signature without updating the array would exchange the two
            ' amounts on the wire.
            Dim results() As Object = Me.Invoke("SaveGuestPayment", New Object() {PropertyID, UserName, Password, OwnerUserID, PaymentType, PaymentMethod, GuestPaymentID, BookingID, C1Amount, C2Amount, PaymentReceivedDate, Description})
            ' Returns the first result slot converted to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the stateful overload below with Nothing as the state.
        ''' </summary>
        Public Overloads Sub SaveGuestPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PaymentType As Integer, ByVal PaymentMethod As Integer, ByVal GuestPaymentID As Integer, ByVal BookingID As Integer, ByVal C1Amount As Decimal, ByVal C2Amount As Decimal, ByVal PaymentReceivedDate As Date, ByVal Description As String)
            Me.SaveGuestPaymentAsync(PropertyID, UserName, Password, OwnerUserID, PaymentType, PaymentMethod, GuestPaymentID, BookingID, C1Amount, C2Amount, PaymentReceivedDate, Description, Nothing)
        End Sub
        
        Public Overloads Sub SaveGuestPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PaymentType As Integer, ByVal PaymentMethod As Integer, ByVal GuestPaymentID As Integer, ByVal BookingID As Integer, ByVal C1Amount As Decimal, ByVal C2Amount As Decimal, ByVal PaymentReceivedDate As Date, ByVal Description As String, ByVal userState As Object)
            If (Me.SaveGuestPaymentOperationCompleted Is Nothing) Then
                Me.SaveGuestPaymentOperationCompleted = AddressOf Me.OnSaveGuestPaymentOperationCompleted
            End If
            ' Queues the request with the shared SaveGuestPayment callback, and returns before the
            ' server has answered.
            Me.InvokeAsync("SaveGuestPayment", New Object() {PropertyID, UserName, Password, OwnerUserID, PaymentType, PaymentMethod, GuestPaymentID, BookingID, C1Amount, C2Amount, PaymentReceivedDate, Description}, Me.SaveGuestPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the raw completion data into SaveGuestPaymentCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnSaveGuestPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveGuestPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveGuestPaymentCompleted(Me, New SaveGuestPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends both UserID and OwnerUserID along with the payment and booking identifiers. The
        ''' server receives both and decides how to use them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteGuestPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteGuestPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal OwnerUserID As Integer, ByVal GuestPaymentID As Integer, ByVal BookingID As Integer) As String
            ' Blocking call. Any server fault is thrown as an exception instead of being returned
            ' as a string.
            Dim results() As Object = Me.Invoke("DeleteGuestPayment", New Object() {PropertyID, UserName, Password, UserID, OwnerUserID, GuestPaymentID, BookingID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Stateless overload that forwards Nothing as the state to the overload below.
        ''' </summary>
        Public Overloads Sub DeleteGuestPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal OwnerUserID As Integer, ByVal GuestPaymentID As Integer, ByVal BookingID As Integer)
            Me.DeleteGuestPaymentAsync(PropertyID, UserName, Password, UserID, OwnerUserID, GuestPaymentID, BookingID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback delegate is created once per proxy instance and reused for every delete
        ''' issued asynchronously.
        ''' </summary>
        Public Overloads Sub DeleteGuestPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal OwnerUserID As Integer, ByVal GuestPaymentID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.DeleteGuestPaymentOperationCompleted Is Nothing) Then
                Me.DeleteGuestPaymentOperationCompleted = AddressOf Me.OnDeleteGuestPaymentOperationCompleted
            End If
            ' Array order matches the parameter order PropertyID, UserName, Password, UserID,
            ' OwnerUserID, GuestPaymentID, BookingID.
            Me.InvokeAsync("DeleteGuestPayment", New Object() {PropertyID, UserName, Password, UserID, OwnerUserID, GuestPaymentID, BookingID}, Me.DeleteGuestPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteGuestPaymentCompleted with the result, error, cancelled flag and state from
        ''' the finished call.
        ''' </summary>
        Private Sub OnDeleteGuestPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteGuestPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteGuestPaymentCompleted(Me, New DeleteGuestPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MCUserID is typed as String in this operation, unlike the Integer used by the other
        ''' operations, so an integer ID must be converted to text before calling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCardPercentageFromCCPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCardPercentageFromCCPayment(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String, ByVal CCTransactionID As String) As Decimal
            ' The four string values go to the server in signature order.
            Dim results() As Object = Me.Invoke("GetCardPercentageFromCCPayment", New Object() {Username, Password, MCUserID, CCTransactionID})
            ' The reply is converted to Decimal. The value is whatever the server reports for the
            ' given transaction identifier.
            Return CType(results(0),Decimal)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub GetCardPercentageFromCCPaymentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String, ByVal CCTransactionID As String)
            Me.GetCardPercentageFromCCPaymentAsync(Username, Password, MCUserID, CCTransactionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object comes back unchanged in
        ''' GetCardPercentageFromCCPaymentCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetCardPercentageFromCCPaymentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String, ByVal CCTransactionID As String, ByVal userState As Object)
            If (Me.GetCardPercentageFromCCPaymentOperationCompleted Is Nothing) Then
                Me.GetCardPercentageFromCCPaymentOperationCompleted = AddressOf Me.OnGetCardPercentageFromCCPaymentOperationCompleted
            End If
            ' Queues the request and returns at once. The Decimal result is delivered later
            ' through the completed event.
            Me.InvokeAsync("GetCardPercentageFromCCPayment", New Object() {Username, Password, MCUserID, CCTransactionID}, Me.GetCardPercentageFromCCPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the percentage lookup, following the same subscriber check and
        ''' wrap pattern.
        ''' </summary>
        Private Sub OnGetCardPercentageFromCCPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCardPercentageFromCCPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCardPercentageFromCCPaymentCompleted(Me, New GetCardPercentageFromCCPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Refund and decline share an identical parameter list. Only the operation name and
        ''' SOAPAction differ, so calling the wrong one would reach a different server operation
        ''' without any compile-time error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCRefundPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCRefundPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
            ' NotifyOwner and NotifyGuest are passed as two separate flags after Amount. Their
            ' positions must match the signature, or the flags would be exchanged.
            Dim results() As Object = Me.Invoke("MCRefundPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the stateful refund overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub MCRefundPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean)
            Me.MCRefundPaymentAsync(PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, Nothing)
        End Sub
        
        ''' <summary>
        ''' The refund delegate field is filled on first use and kept for later calls.
        ''' </summary>
        Public Overloads Sub MCRefundPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal userState As Object)
            If (Me.MCRefundPaymentOperationCompleted Is Nothing) Then
                Me.MCRefundPaymentOperationCompleted = AddressOf Me.OnMCRefundPaymentOperationCompleted
            End If
            ' Queues the refund request. The string reply arrives through
            ' MCRefundPaymentCompleted.
            Me.InvokeAsync("MCRefundPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest}, Me.MCRefundPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the refund completed event only if handlers are attached.
        ''' </summary>
        Private Sub OnMCRefundPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCRefundPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCRefundPaymentCompleted(Me, New MCRefundPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding style as the refund operation, but it targets the decline operation on the
        ''' server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCDeclinePayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCDeclinePayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
            ' Nine values in the same order as MCRefundPayment, so the two calls can be swapped by
            ' name alone.
            Dim results() As Object = Me.Invoke("MCDeclinePayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Stateless overload that passes Nothing as the state.
        ''' </summary>
        Public Overloads Sub MCDeclinePaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean)
            Me.MCDeclinePaymentAsync(PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires the decline completion callback before queuing the request.
        ''' </summary>
        Public Overloads Sub MCDeclinePaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal userState As Object)
            If (Me.MCDeclinePaymentOperationCompleted Is Nothing) Then
                Me.MCDeclinePaymentOperationCompleted = AddressOf Me.OnMCDeclinePaymentOperationCompleted
            End If
            Me.InvokeAsync("MCDeclinePayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest}, Me.MCDeclinePaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the decline result for MCDeclinePaymentCompleted subscribers.
        ''' </summary>
        Private Sub OnMCDeclinePaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCDeclinePaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCDeclinePaymentCompleted(Me, New MCDeclinePaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet of card payment rows in a single request, in contrast to the
        ''' per-payment refund and decline operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCCPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCCPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsCC As System.Data.DataSet) As String
            ' The credentials and MCUserID precede the DataSet, in signature order.
            Dim results() As Object = Me.Invoke("SaveCCPayments", New Object() {Username, Password, MCUserID, dsCC})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the stateful overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub SaveCCPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsCC As System.Data.DataSet)
            Me.SaveCCPaymentsAsync(Username, Password, MCUserID, dsCC, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses one callback delegate for every asynchronous SaveCCPayments call on this
        ''' instance.
        ''' </summary>
        Public Overloads Sub SaveCCPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsCC As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveCCPaymentsOperationCompleted Is Nothing) Then
                Me.SaveCCPaymentsOperationCompleted = AddressOf Me.OnSaveCCPaymentsOperationCompleted
            End If
            ' The DataSet is serialized when the queued request is sent, not when this method
            ' returns.
            Me.InvokeAsync("SaveCCPayments", New Object() {Username, Password, MCUserID, dsCC}, Me.SaveCCPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveCCPaymentsCompleted with the string result or the error.
        ''' </summary>
        Private Sub OnSaveCCPaymentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCCPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveCCPaymentsCompleted(Me, New SaveCCPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet built from the server's XML reply. XOwnerUserID is sent as the fourth
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCCPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCCPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal XOwnerUserID As Integer) As System.Data.DataSet
            ' Blocking fetch. The whole reply is read before the method returns.
            Dim results() As Object = Me.Invoke("GetCCPayments", New Object() {Username, Password, MCUserID, XOwnerUserID})
            ' Casts the first result slot to DataSet. If the server sends no value, Nothing is
            ' returned.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the state.
        ''' </summary>
        Public Overloads Sub GetCCPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal XOwnerUserID As Integer)
            Me.GetCCPaymentsAsync(Username, Password, MCUserID, XOwnerUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shared, lazily created callback for GetCCPayments completions.
        ''' </summary>
        Public Overloads Sub GetCCPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal XOwnerUserID As Integer, ByVal userState As Object)
            If (Me.GetCCPaymentsOperationCompleted Is Nothing) Then
                Me.GetCCPaymentsOperationCompleted = AddressOf Me.OnGetCCPaymentsOperationCompleted
            End If
            ' Queues the fetch. The DataSet arrives through GetCCPaymentsCompletedEventArgs.
            Me.InvokeAsync("GetCCPayments", New Object() {Username, Password, MCUserID, XOwnerUserID}, Me.GetCCPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw completion into the typed args that expose the DataSet result.
        ''' </summary>
        Private Sub OnGetCCPaymentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCCPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCCPaymentsCompleted(Me, New GetCCPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Carries both a PropertyID and an AllProperties flag. The server receives both values and
        ''' decides between one property and all of them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SetEscrowMonthEnd", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetEscrowMonthEnd(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal LoggedOnUserID As Integer, ByVal MonthEndDate As Date, ByVal AllProperties As Boolean) As String
            ' The array order mirrors the signature: credentials, then PropertyID, LoggedOnUserID,
            ' MonthEndDate and AllProperties.
            Dim results() As Object = Me.Invoke("SetEscrowMonthEnd", New Object() {Username, Password, PropertyID, LoggedOnUserID, MonthEndDate, AllProperties})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Stateless overload that forwards Nothing as the state.
        ''' </summary>
        Public Overloads Sub SetEscrowMonthEndAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal LoggedOnUserID As Integer, ByVal MonthEndDate As Date, ByVal AllProperties As Boolean)
            Me.SetEscrowMonthEndAsync(Username, Password, PropertyID, LoggedOnUserID, MonthEndDate, AllProperties, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the month-end callback delegate only once per instance.
        ''' </summary>
        Public Overloads Sub SetEscrowMonthEndAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal LoggedOnUserID As Integer, ByVal MonthEndDate As Date, ByVal AllProperties As Boolean, ByVal userState As Object)
            If (Me.SetEscrowMonthEndOperationCompleted Is Nothing) Then
                Me.SetEscrowMonthEndOperationCompleted = AddressOf Me.OnSetEscrowMonthEndOperationCompleted
            End If
            ' Queues the month-end request and returns without waiting for the server.
            Me.InvokeAsync("SetEscrowMonthEnd", New Object() {Username, Password, PropertyID, LoggedOnUserID, MonthEndDate, AllProperties}, Me.SetEscrowMonthEndOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetEscrowMonthEndCompleted with the server's string reply, or with the error if
        ''' the call failed.
        ''' </summary>
        Private Sub OnSetEscrowMonthEndOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetEscrowMonthEndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetEscrowMonthEndCompleted(Me, New SetEscrowMonthEndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches escrow categories for the given MCUserID as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEscrowCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEscrowCategories(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Only the credentials and MCUserID are sent, in that order.
            Dim results() As Object = Me.Invoke("GetEscrowCategories", New Object() {Username, Password, MCUserID})
            ' The first result slot is cast to DataSet and returned to the caller.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the state to the stateful GetEscrowCategoriesAsync overload, which
        ''' starts the call and reports through its completed event.
        ''' </summary>
        Public Overloads Sub GetEscrowCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.GetEscrowCategoriesAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
    End Class
    
End Namespace
