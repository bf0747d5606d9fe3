' Wraps a set of remote SOAP web service operations, such as GetBillPayments, SaveBillPayments and
' UpdateInvoiceBatch, as methods on a client proxy whose transport comes from
' SoapHttpClientProtocol. Each operation has three cooperating pieces: a blocking Function that
' calls Invoke and casts element 0 of the returned array, a pair of Async overloads that queue the
' same request through InvokeAsync with an optional caller token, and a private completion handler
' that turns the base class's InvokeCompletedEventArgs into a typed event. The asynchronous path
' shares state through one callback field per operation, filled on the first Async call and reused
' afterwards. Both paths look up the SOAP metadata by the operation name string, so that string
' and the attributed Function's name must stay identical.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the occupancy report call; InvokeAsync posts it through the
        ''' synchronization context captured when the call was queued, and its only job is to pass
        ''' the outcome on to subscribers of the typed event.
        ''' </summary>
        Private Sub OnReport_OccupancyReportOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field directly so that no event-args object is built when
            ' nobody has subscribed; RaiseEvent on its own would also skip a missing handler, but
            ' only after the allocation.
            If (Not (Me.Report_OccupancyReportCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs as the callback argument, so
                ' this cast matches; a failed or cancelled call still comes through here, with
                ' Error or Cancelled set instead of an exception being thrown.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the raw object array from the response, passed through unchanged;
                ' UserState is the token given to the Async overload, which lets a subscriber
                ' match this completion to the call that started it.
                RaiseEvent Report_OccupancyReportCompleted(Me, New Report_OccupancyReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request body is one element named after the
        ''' operation in the request namespace, with a child element for each parameter in
        ''' declaration order, and the first attribute argument is sent as the SOAPAction that the
        ''' server dispatches on.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/Report_OwnerAccountGlobal", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_OwnerAccountGlobal(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Summary As Boolean) As System.Data.DataSet
            ' Blocks the calling thread until the response arrives; the array order must match
            ' this Function's parameter order, because Invoke pairs the values with the reflected
            ' parameters by position. A SOAP fault from the server is thrown here as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("Report_OwnerAccountGlobal", New Object() {Username, Password, MCUserID, StartDate, EndDate, Summary})
            ' With no ByRef parameters the result array holds only the return value at index 0; an
            ' empty or nil result element gives Nothing, which CType passes through unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the same call with no caller token, so completions of overlapping calls started
        ''' this way cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub Report_OwnerAccountGlobalAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Summary As Boolean)
            Me.Report_OwnerAccountGlobalAsync(Username, Password, MCUserID, StartDate, EndDate, Summary, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once without waiting; the outcome arrives only through
        ''' Report_OwnerAccountGlobalCompleted, so a handler has to be attached before the call
        ''' completes or the result is dropped by the check in the completion callback.
        ''' </summary>
        Public Overloads Sub Report_OwnerAccountGlobalAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Summary As Boolean, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and cached in the
            ' field, so later calls reuse that one delegate instead of allocating a new one each
            ' time.
            If (Me.Report_OwnerAccountGlobalOperationCompleted Is Nothing) Then
                Me.Report_OwnerAccountGlobalOperationCompleted = AddressOf Me.OnReport_OwnerAccountGlobalOperationCompleted
            End If
            ' InvokeAsync uses this name to find the SoapDocumentMethodAttribute on the
            ' synchronous Function, so the asynchronous path depends on that Function even when it
            ' is never called directly.
            Me.InvokeAsync("Report_OwnerAccountGlobal", New Object() {Username, Password, MCUserID, StartDate, EndDate, Summary}, Me.Report_OwnerAccountGlobalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report_OwnerAccountGlobalCompleted with the Results array, error, cancel flag and
        ''' caller token exactly as the base class reported them; nothing is inspected or converted
        ''' here.
        ''' </summary>
        Private Sub OnReport_OwnerAccountGlobalOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_OwnerAccountGlobalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_OwnerAccountGlobalCompleted(Me, New Report_OwnerAccountGlobalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BUProcess is written by XmlSerializer as a child element according to the BackupProcess
        ''' type's own serialization rules; the proxy does no conversion of its own before sending
        ''' it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/getCustomReportData", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomReportData(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As BackupProcess) As System.Data.DataSet
            ' Four values in declaration order; a mismatch between this array and the parameter
            ' list fails inside Invoke before any request is sent.
            Dim results() As Object = Me.Invoke("getCustomReportData", New Object() {Username, Password, MCUserID, BUProcess})
            ' The DataSet is rebuilt from the schema and rows carried in the response element, and
            ' it is returned as element 0 of the result array.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub getCustomReportDataAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As BackupProcess)
            Me.getCustomReportDataAsync(Username, Password, MCUserID, BUProcess, Nothing)
        End Sub
        
        ''' <summary>
        ''' Subscribers of getCustomReportDataCompleted receive the result; handlers are not tied to
        ''' any one call, so a handler attached here also sees completions of earlier
        ''' getCustomReportData calls still in flight.
        ''' </summary>
        Public Overloads Sub getCustomReportDataAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal BUProcess As BackupProcess, ByVal userState As Object)
            If (Me.getCustomReportDataOperationCompleted Is Nothing) Then
                Me.getCustomReportDataOperationCompleted = AddressOf Me.OngetCustomReportDataOperationCompleted
            End If
            ' The same four arguments as the blocking call, plus the cached callback and the
            ' caller token, which comes back unchanged in the completion's UserState.
            Me.InvokeAsync("getCustomReportData", New Object() {Username, Password, MCUserID, BUProcess}, Me.getCustomReportDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the base class completion into getCustomReportDataCompleted, following the
        ''' same subscriber check as the other handlers so no args object is created when there are
        ''' no listeners.
        ''' </summary>
        Private Sub OngetCustomReportDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCustomReportDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomReportDataCompleted(Me, New getCustomReportDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only a PropertyID and no credentials, so the request body holds a single child
        ''' element inside the wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/SetNextGuestArrivalDate", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetNextGuestArrivalDate(ByVal PropertyID As Integer) As String
            ' The single-element argument array carries PropertyID as a boxed Integer.
            Dim results() As Object = Me.Invoke("SetNextGuestArrivalDate", New Object() {PropertyID})
            ' The reply is a plain string rather than a DataSet; a missing result element gives
            ' Nothing instead of an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub SetNextGuestArrivalDateAsync(ByVal PropertyID As Integer)
            Me.SetNextGuestArrivalDateAsync(PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field for this operation is separate from the other operations' fields, so
        ''' each operation's completions go only to its own handler.
        ''' </summary>
        Public Overloads Sub SetNextGuestArrivalDateAsync(ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.SetNextGuestArrivalDateOperationCompleted Is Nothing) Then
                Me.SetNextGuestArrivalDateOperationCompleted = AddressOf Me.OnSetNextGuestArrivalDateOperationCompleted
            End If
            ' Queues the request; control returns to the caller before the server replies, and any
            ' transport error is delivered later in the event args rather than thrown here.
            Me.InvokeAsync("SetNextGuestArrivalDate", New Object() {PropertyID}, Me.SetNextGuestArrivalDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetNextGuestArrivalDateCompleted with the result array whose element 0 is the
        ''' returned string.
        ''' </summary>
        Private Sub OnSetNextGuestArrivalDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetNextGuestArrivalDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetNextGuestArrivalDateCompleted(Me, New SetNextGuestArrivalDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends txt to the server as element text, so the XML writer escapes characters such as
        ''' angle brackets and ampersands on the way out and the server receives the original
        ''' characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/URLEncodeString", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function URLEncodeString(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal txt As String) As String
            ' The last parameter here is named UserID rather than MCUserID, and it travels under
            ' that element name because the wrapped style names each child after its parameter.
            Dim results() As Object = Me.Invoke("URLEncodeString", New Object() {Username, Password, UserID, txt})
            ' Returns the server's string as element 0; no decoding or checking happens on the
            ' client.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub URLEncodeStringAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal txt As String)
            Me.URLEncodeStringAsync(Username, Password, UserID, txt, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the asynchronous call; the completion is raised through URLEncodeStringCompleted.
        ''' </summary>
        Public Overloads Sub URLEncodeStringAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal txt As String, ByVal userState As Object)
            If (Me.URLEncodeStringOperationCompleted Is Nothing) Then
                Me.URLEncodeStringOperationCompleted = AddressOf Me.OnURLEncodeStringOperationCompleted
            End If
            ' The argument order matches the blocking method so that both paths produce the same
            ' request body.
            Me.InvokeAsync("URLEncodeString", New Object() {Username, Password, UserID, txt}, Me.URLEncodeStringOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the outcome in URLEncodeStringCompletedEventArgs; when Error is set, the Results
        ''' array is not meaningful to the subscriber.
        ''' </summary>
        Private Sub OnURLEncodeStringOperationCompleted(ByVal arg As Object)
            If (Not (Me.URLEncodeStringCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent URLEncodeStringCompleted(Me, New URLEncodeStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for the given ContactID; the proxy forwards the values as they are,
        ''' and any filtering happens on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetPropertyListForBatchInvoices", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyListForBatchInvoices(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer) As System.Data.DataSet
            ' ContactID goes last, after the three values shared by most operations in this class.
            Dim results() As Object = Me.Invoke("GetPropertyListForBatchInvoices", New Object() {Username, Password, MCUserID, ContactID})
            ' Element 0 of the result array is cast to DataSet, and a nil reply yields Nothing for
            ' the caller to handle.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub GetPropertyListForBatchInvoicesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer)
            Me.GetPropertyListForBatchInvoicesAsync(Username, Password, MCUserID, ContactID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion is raised through GetPropertyListForBatchInvoicesCompleted once the
        ''' server replies.
        ''' </summary>
        Public Overloads Sub GetPropertyListForBatchInvoicesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ContactID As Integer, ByVal userState As Object)
            If (Me.GetPropertyListForBatchInvoicesOperationCompleted Is Nothing) Then
                Me.GetPropertyListForBatchInvoicesOperationCompleted = AddressOf Me.OnGetPropertyListForBatchInvoicesOperationCompleted
            End If
            ' The request is queued with the cached callback; two calls in flight share that
            ' delegate but keep their own caller tokens.
            Me.InvokeAsync("GetPropertyListForBatchInvoices", New Object() {Username, Password, MCUserID, ContactID}, Me.GetPropertyListForBatchInvoicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the completion into GetPropertyListForBatchInvoicesCompleted only when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnGetPropertyListForBatchInvoicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyListForBatchInvoicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyListForBatchInvoicesCompleted(Me, New GetPropertyListForBatchInvoicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three identifiers, PropertyID, SecureRowID and ContactID, and gets a string status
        ''' back; the client does no validation of these values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/SetDefaultInvoiceAccount", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDefaultInvoiceAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer, ByVal ContactID As Integer) As String
            ' Six values in the exact parameter order; swapping two Integer arguments would still
            ' compile and serialize, so the order here is the only thing that keeps them under the
            ' right element names.
            Dim results() As Object = Me.Invoke("SetDefaultInvoiceAccount", New Object() {Username, Password, MCUserID, PropertyID, SecureRowID, ContactID})
            ' Element 0 is the server's reply string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub SetDefaultInvoiceAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer, ByVal ContactID As Integer)
            Me.SetDefaultInvoiceAccountAsync(Username, Password, MCUserID, PropertyID, SecureRowID, ContactID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result delivery happens through SetDefaultInvoiceAccountCompleted.
        ''' </summary>
        Public Overloads Sub SetDefaultInvoiceAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer, ByVal ContactID As Integer, ByVal userState As Object)
            If (Me.SetDefaultInvoiceAccountOperationCompleted Is Nothing) Then
                Me.SetDefaultInvoiceAccountOperationCompleted = AddressOf Me.OnSetDefaultInvoiceAccountOperationCompleted
            End If
            ' The argument array mirrors the blocking call, so both paths send identical requests
            ' for the same inputs.
            Me.InvokeAsync("SetDefaultInvoiceAccount", New Object() {Username, Password, MCUserID, PropertyID, SecureRowID, ContactID}, Me.SetDefaultInvoiceAccountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetDefaultInvoiceAccountCompleted with the base class outcome passed through
        ''' unchanged.
        ''' </summary>
        Private Sub OnSetDefaultInvoiceAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDefaultInvoiceAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDefaultInvoiceAccountCompleted(Me, New SetDefaultInvoiceAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same identifiers as SetDefaultInvoiceAccount without ContactID, and also returns a
        ''' string status.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/ClearDefaultInvoiceAccount", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClearDefaultInvoiceAccount(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer) As String
            ' Five values in parameter order; PropertyID comes before SecureRowID, as in the set
            ' operation.
            Dim results() As Object = Me.Invoke("ClearDefaultInvoiceAccount", New Object() {Username, Password, MCUserID, PropertyID, SecureRowID})
            ' Element 0 holds the returned string, or Nothing when the result element is nil.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub ClearDefaultInvoiceAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer)
            Me.ClearDefaultInvoiceAccountAsync(Username, Password, MCUserID, PropertyID, SecureRowID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through ClearDefaultInvoiceAccountCompleted.
        ''' </summary>
        Public Overloads Sub ClearDefaultInvoiceAccountAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal SecureRowID As Integer, ByVal userState As Object)
            If (Me.ClearDefaultInvoiceAccountOperationCompleted Is Nothing) Then
                Me.ClearDefaultInvoiceAccountOperationCompleted = AddressOf Me.OnClearDefaultInvoiceAccountOperationCompleted
            End If
            ' Queues the request and returns immediately.
            Me.InvokeAsync("ClearDefaultInvoiceAccount", New Object() {Username, Password, MCUserID, PropertyID, SecureRowID}, Me.ClearDefaultInvoiceAccountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ClearDefaultInvoiceAccountCompleted if any handler is attached.
        ''' </summary>
        Private Sub OnClearDefaultInvoiceAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.ClearDefaultInvoiceAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ClearDefaultInvoiceAccountCompleted(Me, New ClearDefaultInvoiceAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FromDate and ToDate travel as xsd:dateTime text and AllProperties as xsd:boolean; any
        ''' range or ordering checks on the dates happen on the server, not here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetBillPayments", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBillPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal AllProperties As Boolean) As System.Data.DataSet
            ' Seven values in declaration order; the Boolean is sent as an element even when
            ' False, because Boolean is a value type with no missing state.
            Dim results() As Object = Me.Invoke("GetBillPayments", New Object() {Username, Password, MCUserID, PropertyID, FromDate, ToDate, AllProperties})
            ' The returned DataSet is element 0 of the result array.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' For example, GetBillPaymentsAsync(u, p, 3, 12, d1, d2, False) forwards here with
        ''' userState Nothing, and the overload below queues the seven values; later,
        ''' OnGetBillPaymentsOperationCompleted raises GetBillPaymentsCompleted with UserState
        ''' Nothing.
        ''' </summary>
        Public Overloads Sub GetBillPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal AllProperties As Boolean)
            Me.GetBillPaymentsAsync(Username, Password, MCUserID, PropertyID, FromDate, ToDate, AllProperties, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing a distinct userState for each call lets the handler tell overlapping date-range
        ''' queries apart, and the base class CancelAsync can cancel a pending call by that same
        ''' token.
        ''' </summary>
        Public Overloads Sub GetBillPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal AllProperties As Boolean, ByVal userState As Object)
            If (Me.GetBillPaymentsOperationCompleted Is Nothing) Then
                Me.GetBillPaymentsOperationCompleted = AddressOf Me.OnGetBillPaymentsOperationCompleted
            End If
            ' The operation name and the argument order both match GetBillPayments, which supplies
            ' the SOAP metadata for this asynchronous request.
            Me.InvokeAsync("GetBillPayments", New Object() {Username, Password, MCUserID, PropertyID, FromDate, ToDate, AllProperties}, Me.GetBillPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetBillPaymentsCompleted with the DataSet result still held inside the Results
        ''' array.
        ''' </summary>
        Private Sub OnGetBillPaymentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBillPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBillPaymentsCompleted(Me, New GetBillPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsInvoices is serialized with its schema followed by its rows, so the server receives
        ''' the table layout along with the data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/SaveBillPayments", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBillPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsInvoices As System.Data.DataSet) As String
            ' Five values; the DataSet is passed by reference into the array, and its contents are
            ' read only when the request is written, so changes made before this call are what get
            ' sent.
            Dim results() As Object = Me.Invoke("SaveBillPayments", New Object() {Username, Password, MCUserID, PropertyID, dsInvoices})
            ' Returns the server's string reply as element 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub SaveBillPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsInvoices As System.Data.DataSet)
            Me.SaveBillPaymentsAsync(Username, Password, MCUserID, PropertyID, dsInvoices, Nothing)
        End Sub
        
        ''' <summary>
        ''' With the asynchronous path the DataSet is serialized on a background operation, so the
        ''' caller should leave dsInvoices unchanged until SaveBillPaymentsCompleted is raised.
        ''' </summary>
        Public Overloads Sub SaveBillPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsInvoices As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveBillPaymentsOperationCompleted Is Nothing) Then
                Me.SaveBillPaymentsOperationCompleted = AddressOf Me.OnSaveBillPaymentsOperationCompleted
            End If
            ' Queues the request with the cached callback and the caller token.
            Me.InvokeAsync("SaveBillPayments", New Object() {Username, Password, MCUserID, PropertyID, dsInvoices}, Me.SaveBillPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveBillPaymentsCompleted, passing through any Error the transport or server
        ''' produced.
        ''' </summary>
        Private Sub OnSaveBillPaymentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBillPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBillPaymentsCompleted(Me, New SaveBillPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' InvoiceList is sent as a wrapper element holding one int child for each entry in array
        ''' order; for {101, 102} two children go out, and an empty array sends an empty wrapper.
        ''' CheckNumber travels as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/UpdateInvoiceBatch", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateInvoiceBatch(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal InvoiceList() As Integer, ByVal CheckNumber As String) As String
            ' The Integer array is placed in the argument array as a single element, not spread
            ' out, so it maps to the one InvoiceList parameter.
            Dim results() As Object = Me.Invoke("UpdateInvoiceBatch", New Object() {Username, Password, MCUserID, InvoiceList, CheckNumber})
            ' Element 0 is the returned status string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub UpdateInvoiceBatchAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal InvoiceList() As Integer, ByVal CheckNumber As String)
            Me.UpdateInvoiceBatchAsync(Username, Password, MCUserID, InvoiceList, CheckNumber, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller's array is serialized when the request is written, so changing it before
        ''' UpdateInvoiceBatchCompleted is raised can change what is sent.
        ''' </summary>
        Public Overloads Sub UpdateInvoiceBatchAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal InvoiceList() As Integer, ByVal CheckNumber As String, ByVal userState As Object)
            If (Me.UpdateInvoiceBatchOperationCompleted Is Nothing) Then
                Me.UpdateInvoiceBatchOperationCompleted = AddressOf Me.OnUpdateInvoiceBatchOperationCompleted
            End If
            ' Queues the request; its outcome is delivered through UpdateInvoiceBatchCompleted.
            Me.InvokeAsync("UpdateInvoiceBatch", New Object() {Username, Password, MCUserID, InvoiceList, CheckNumber}, Me.UpdateInvoiceBatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateInvoiceBatchCompleted only when a subscriber exists.
        ''' </summary>
        Private Sub OnUpdateInvoiceBatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateInvoiceBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateInvoiceBatchCompleted(Me, New UpdateInvoiceBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same five inputs as DeleteBillPayment but calls a different server operation,
        ''' selected only by the SOAPAction and the wrapper element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/DeleteInvoiceScan", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteInvoiceScan(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceRowID As Integer) As String
            ' Five values in parameter order, ending with InvoiceRowID.
            Dim results() As Object = Me.Invoke("DeleteInvoiceScan", New Object() {Username, Password, MCUserID, PropertyID, InvoiceRowID})
            ' Element 0 is the server's reply string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub DeleteInvoiceScanAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceRowID As Integer)
            Me.DeleteInvoiceScanAsync(Username, Password, MCUserID, PropertyID, InvoiceRowID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result delivery is through DeleteInvoiceScanCompleted.
        ''' </summary>
        Public Overloads Sub DeleteInvoiceScanAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceRowID As Integer, ByVal userState As Object)
            If (Me.DeleteInvoiceScanOperationCompleted Is Nothing) Then
                Me.DeleteInvoiceScanOperationCompleted = AddressOf Me.OnDeleteInvoiceScanOperationCompleted
            End If
            ' The request is queued; the callback runs once when the server replies, fails or the
            ' call is cancelled.
            Me.InvokeAsync("DeleteInvoiceScan", New Object() {Username, Password, MCUserID, PropertyID, InvoiceRowID}, Me.DeleteInvoiceScanOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteInvoiceScanCompleted with the outcome as the base class reported it.
        ''' </summary>
        Private Sub OnDeleteInvoiceScanOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteInvoiceScanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteInvoiceScanCompleted(Me, New DeleteInvoiceScanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares its parameter list with DeleteInvoiceScan, so mixing up the two methods compiles
        ''' without complaint; only the operation name separates them on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/DeleteBillPayment", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBillPayment(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceRowID As Integer) As String
            ' Five values in declaration order, sent under the DeleteBillPayment operation name.
            Dim results() As Object = Me.Invoke("DeleteBillPayment", New Object() {Username, Password, MCUserID, PropertyID, InvoiceRowID})
            ' Returns the server's string reply from element 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub DeleteBillPaymentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceRowID As Integer)
            Me.DeleteBillPaymentAsync(Username, Password, MCUserID, PropertyID, InvoiceRowID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result delivery is through DeleteBillPaymentCompleted; the caller token lets a handler
        ''' find out which row's deletion finished.
        ''' </summary>
        Public Overloads Sub DeleteBillPaymentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceRowID As Integer, ByVal userState As Object)
            If (Me.DeleteBillPaymentOperationCompleted Is Nothing) Then
                Me.DeleteBillPaymentOperationCompleted = AddressOf Me.OnDeleteBillPaymentOperationCompleted
            End If
            ' The operation name string must match DeleteBillPayment exactly, or InvokeAsync
            ' cannot find the SOAP metadata.
            Me.InvokeAsync("DeleteBillPayment", New Object() {Username, Password, MCUserID, PropertyID, InvoiceRowID}, Me.DeleteBillPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteBillPaymentCompleted with the base class outcome when at least one handler
        ''' is attached.
        ''' </summary>
        Private Sub OnDeleteBillPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteBillPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteBillPaymentCompleted(Me, New DeleteBillPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
