' Client-side SOAP calls for bill payments and invoice batches, a dashboard, property comments, a
' managed-user check and tax locations, each sent over HTTP to a remote web service through the
' SoapHttpClientProtocol base class. Each operation has three entry points: a blocking function
' that calls Invoke and casts the first reply element, a short Async overload that forwards
' Nothing as userState, and a full Async overload that creates the operation's callback delegate
' on first use and calls InvokeAsync. When an asynchronous reply arrives, the matching private
' On...OperationCompleted handler wraps the library's InvokeCompletedEventArgs in an
' operation-specific args object and raises the operation's Completed event. Callback fields and
' events are per instance, so one proxy object keeps exactly one callback per operation and reuses
' it for every asynchronous call of that operation.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UpdateBillPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateBillPayment(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceNumber As String, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal IncludeWarrantyInformation As Integer, ByVal WarrantyExpiryDate As Date, ByVal ItemSerialNumber As String, ByVal Comments As String, ByVal InvoiceReceivedDate As Date, ByVal InvoicePaidDate As Date, ByVal DateInvoicePaymentDue As Date, ByVal InvoicePaid As Boolean, ByVal Amount As Decimal, ByVal CheckNumber As String, ByVal ContactID As Integer, ByVal PaymentMethod As String, ByVal InvoiceRowID As Integer, ByVal AllowOwnerToViewInvoice As Integer) As String
            ' Invoke finds this method's SOAP attribute by the operation name and writes the array
            ' elements, in order, as the wrapped request elements. The array must therefore list
            ' the arguments in exactly the order of this method's parameters: here 22 values,
            ' Username first and AllowOwnerToViewInvoice last. Reordering or adding a parameter
            ' without changing the array sends misaligned values. The call blocks until the reply
            ' arrives and throws instead of returning on a SOAP fault or transport failure.
            Dim results() As Object = Me.Invoke("UpdateBillPayment", New Object() {Username, Password, MCUserID, PropertyID, InvoiceNumber, CategoryID, Item, AccountReference, IncludeWarrantyInformation, WarrantyExpiryDate, ItemSerialNumber, Comments, InvoiceReceivedDate, InvoicePaidDate, DateInvoicePaymentDue, InvoicePaid, Amount, CheckNumber, ContactID, PaymentMethod, InvoiceRowID, AllowOwnerToViewInvoice})
            ' The reply array holds the return value at index 0, followed by any out values, and
            ' this operation has none. A first element of Nothing casts to Nothing, not to an
            ' empty string, so callers must allow for both.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateBillPaymentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceNumber As String, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal IncludeWarrantyInformation As Integer, ByVal WarrantyExpiryDate As Date, ByVal ItemSerialNumber As String, ByVal Comments As String, ByVal InvoiceReceivedDate As Date, ByVal InvoicePaidDate As Date, ByVal DateInvoicePaymentDue As Date, ByVal InvoicePaid As Boolean, ByVal Amount As Decimal, ByVal CheckNumber As String, ByVal ContactID As Integer, ByVal PaymentMethod As String, ByVal InvoiceRowID As Integer, ByVal AllowOwnerToViewInvoice As Integer)
            ' Passing Nothing as userState leaves the completion args without a caller token. A
            ' caller with several UpdateBillPayment requests in flight on one proxy should use the
            ' overload below with distinct state objects to tell the replies apart.
            Me.UpdateBillPaymentAsync(Username, Password, MCUserID, PropertyID, InvoiceNumber, CategoryID, Item, AccountReference, IncludeWarrantyInformation, WarrantyExpiryDate, ItemSerialNumber, Comments, InvoiceReceivedDate, InvoicePaidDate, DateInvoicePaymentDue, InvoicePaid, Amount, CheckNumber, ContactID, PaymentMethod, InvoiceRowID, AllowOwnerToViewInvoice, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateBillPaymentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal InvoiceNumber As String, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal IncludeWarrantyInformation As Integer, ByVal WarrantyExpiryDate As Date, ByVal ItemSerialNumber As String, ByVal Comments As String, ByVal InvoiceReceivedDate As Date, ByVal InvoicePaidDate As Date, ByVal DateInvoicePaymentDue As Date, ByVal InvoicePaid As Boolean, ByVal Amount As Decimal, ByVal CheckNumber As String, ByVal ContactID As Integer, ByVal PaymentMethod As String, ByVal InvoiceRowID As Integer, ByVal AllowOwnerToViewInvoice As Integer, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call of this operation and kept in
            ' the field, so later calls reuse it instead of allocating a new one each time.
            If (Me.UpdateBillPaymentOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so replies to requests started on
                ' this proxy raise this proxy's event and no other.
                Me.UpdateBillPaymentOperationCompleted = AddressOf Me.OnUpdateBillPaymentOperationCompleted
            End If
            ' Returns at once. The result, error or cancellation arrives later through the
            ' callback, on the synchronization context captured when the call started, so a UI
            ' caller gets it on its own thread. The argument array follows the same order rule as
            ' the blocking call.
            Me.InvokeAsync("UpdateBillPayment", New Object() {Username, Password, MCUserID, PropertyID, InvoiceNumber, CategoryID, Item, AccountReference, IncludeWarrantyInformation, WarrantyExpiryDate, ItemSerialNumber, Comments, InvoiceReceivedDate, InvoicePaidDate, DateInvoicePaymentDue, InvoicePaid, Amount, CheckNumber, ContactID, PaymentMethod, InvoiceRowID, AllowOwnerToViewInvoice}, Me.UpdateBillPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback target for every asynchronous UpdateBillPayment call on this instance. arg is
        ''' the completion object built by the base class.
        ''' </summary>
        Private Sub OnUpdateBillPaymentOperationCompleted(ByVal arg As Object)
            ' UpdateBillPaymentCompletedEvent is the hidden delegate behind the
            ' UpdateBillPaymentCompleted event. Testing it skips the cast and the allocation when
            ' no handler is attached, and in that case the reply, including any error, is dropped
            ' without notice.
            If (Not (Me.UpdateBillPaymentCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast matches
                ' what the base class supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole raw Results array is passed on together with Error and Cancelled.
                ' Handlers must check Error and Cancelled before reading a result. userState comes
                ' back unchanged so the caller can match the reply to its request.
                RaiseEvent UpdateBillPaymentCompleted(Me, New UpdateBillPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddInvoiceBatch", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AddInvoiceBatch(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal ds As System.Data.DataSet, ByVal CheckNumber As String, ByVal FlagAsPaid As Boolean) As String
            ' The DataSet travels inside the request: DataSet writes itself as XML with its
            ' schema, so its tables, columns and row data are sent with the call. The seven values
            ' must stay in signature order, ds fifth.
            Dim results() As Object = Me.Invoke("AddInvoiceBatch", New Object() {Username, Password, UserID, StaffID, ds, CheckNumber, FlagAsPaid})
            ' A reply with no value casts to Nothing here, not to an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddInvoiceBatchAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal ds As System.Data.DataSet, ByVal CheckNumber As String, ByVal FlagAsPaid As Boolean)
            ' Forwards with Nothing as userState. Delegate setup and the asynchronous send happen
            ' in the overload below.
            Me.AddInvoiceBatchAsync(Username, Password, UserID, StaffID, ds, CheckNumber, FlagAsPaid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddInvoiceBatchAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal ds As System.Data.DataSet, ByVal CheckNumber As String, ByVal FlagAsPaid As Boolean, ByVal userState As Object)
            ' Each operation keeps its own callback field, so an AddInvoiceBatch reply can only
            ' reach AddInvoiceBatchCompleted, never another operation's event.
            If (Me.AddInvoiceBatchOperationCompleted Is Nothing) Then
                ' Created once per proxy instance and reused by every later AddInvoiceBatch call.
                Me.AddInvoiceBatchOperationCompleted = AddressOf Me.OnAddInvoiceBatchOperationCompleted
            End If
            ' Returns before the service answers. The outcome, success or exception, is visible
            ' only through AddInvoiceBatchCompleted.
            Me.InvokeAsync("AddInvoiceBatch", New Object() {Username, Password, UserID, StaffID, ds, CheckNumber, FlagAsPaid}, Me.AddInvoiceBatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each completed asynchronous AddInvoiceBatch call started on this instance.
        ''' </summary>
        Private Sub OnAddInvoiceBatchOperationCompleted(ByVal arg As Object)
            ' With no subscriber attached, nothing is raised and a server error goes unseen.
            If (Not (Me.AddInvoiceBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the
                ' operation's own args type.
                RaiseEvent AddInvoiceBatchCompleted(Me, New AddInvoiceBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddBillPaymentOrAsset", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AddBillPaymentOrAsset(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal InvoiceNumber As String, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal IncludeWarrantyInformation As Integer, ByVal WarrantyExpiryDate As Date, ByVal ItemSerialNumber As String, ByVal Comments As String, ByVal InvoiceReceivedDate As Date, ByVal InvoicePaidDate As Date, ByVal DateInvoicePaymentDue As Date, ByVal InvoicePaid As Boolean, ByVal Amount As Decimal, ByVal EnterIntoEscrow As Boolean, ByVal EscrowDate As Date, ByVal CheckNumber As String, ByVal ContactID As Integer, ByVal Payee As String, ByVal PaymentMethod As String, ByVal AddedFromBatch As Boolean) As Integer
            ' Twenty-five values go out in declaration order. IncludeWarrantyInformation is an
            ' Integer, while InvoicePaid, EnterIntoEscrow and AddedFromBatch are Boolean; they
            ' serialize differently, so each must keep its declared type. Date is a value type and
            ' can't be Nothing, so every date slot, EscrowDate included, is always sent with some
            ' value, the type's default if the caller set none.
            Dim results() As Object = Me.Invoke("AddBillPaymentOrAsset", New Object() {Username, Password, MCUserID, StaffID, PropertyID, InvoiceNumber, CategoryID, Item, AccountReference, IncludeWarrantyInformation, WarrantyExpiryDate, ItemSerialNumber, Comments, InvoiceReceivedDate, InvoicePaidDate, DateInvoicePaymentDue, InvoicePaid, Amount, EnterIntoEscrow, EscrowDate, CheckNumber, ContactID, Payee, PaymentMethod, AddedFromBatch})
            ' The Integer cast turns a Nothing reply element into 0 instead of throwing. For
            ' example, a reply of {42} gives 42, while {Nothing} gives 0, so 0 can't be told apart
            ' from an empty reply here.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddBillPaymentOrAssetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal InvoiceNumber As String, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal IncludeWarrantyInformation As Integer, ByVal WarrantyExpiryDate As Date, ByVal ItemSerialNumber As String, ByVal Comments As String, ByVal InvoiceReceivedDate As Date, ByVal InvoicePaidDate As Date, ByVal DateInvoicePaymentDue As Date, ByVal InvoicePaid As Boolean, ByVal Amount As Decimal, ByVal EnterIntoEscrow As Boolean, ByVal EscrowDate As Date, ByVal CheckNumber As String, ByVal ContactID As Integer, ByVal Payee As String, ByVal PaymentMethod As String, ByVal AddedFromBatch As Boolean)
            ' Forwards all 25 arguments unchanged, adding Nothing as the 26th, userState.
            Me.AddBillPaymentOrAssetAsync(Username, Password, MCUserID, StaffID, PropertyID, InvoiceNumber, CategoryID, Item, AccountReference, IncludeWarrantyInformation, WarrantyExpiryDate, ItemSerialNumber, Comments, InvoiceReceivedDate, InvoicePaidDate, DateInvoicePaymentDue, InvoicePaid, Amount, EnterIntoEscrow, EscrowDate, CheckNumber, ContactID, Payee, PaymentMethod, AddedFromBatch, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddBillPaymentOrAssetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal InvoiceNumber As String, ByVal CategoryID As Integer, ByVal Item As String, ByVal AccountReference As String, ByVal IncludeWarrantyInformation As Integer, ByVal WarrantyExpiryDate As Date, ByVal ItemSerialNumber As String, ByVal Comments As String, ByVal InvoiceReceivedDate As Date, ByVal InvoicePaidDate As Date, ByVal DateInvoicePaymentDue As Date, ByVal InvoicePaid As Boolean, ByVal Amount As Decimal, ByVal EnterIntoEscrow As Boolean, ByVal EscrowDate As Date, ByVal CheckNumber As String, ByVal ContactID As Integer, ByVal Payee As String, ByVal PaymentMethod As String, ByVal AddedFromBatch As Boolean, ByVal userState As Object)
            ' Lazy, once-per-instance creation of this operation's callback, as for the other
            ' operations.
            If (Me.AddBillPaymentOrAssetOperationCompleted Is Nothing) Then
                ' Points the shared callback at this instance's handler.
                Me.AddBillPaymentOrAssetOperationCompleted = AddressOf Me.OnAddBillPaymentOrAssetOperationCompleted
            End If
            ' Same 25-element array as the blocking call. Keep the two in step when the signature
            ' changes.
            Me.InvokeAsync("AddBillPaymentOrAsset", New Object() {Username, Password, MCUserID, StaffID, PropertyID, InvoiceNumber, CategoryID, Item, AccountReference, IncludeWarrantyInformation, WarrantyExpiryDate, ItemSerialNumber, Comments, InvoiceReceivedDate, InvoicePaidDate, DateInvoicePaymentDue, InvoicePaid, Amount, EnterIntoEscrow, EscrowDate, CheckNumber, ContactID, Payee, PaymentMethod, AddedFromBatch}, Me.AddBillPaymentOrAssetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion for every asynchronous AddBillPaymentOrAsset call made through
        ''' this proxy.
        ''' </summary>
        Private Sub OnAddBillPaymentOrAssetOperationCompleted(ByVal arg As Object)
            ' Only raises when at least one handler is attached to AddBillPaymentOrAssetCompleted.
            If (Not (Me.AddBillPaymentOrAssetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays inside the raw Results array. Handlers should read it
                ' only when Error is Nothing and Cancelled is False.
                RaiseEvent AddBillPaymentOrAssetCompleted(Me, New AddBillPaymentOrAssetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDashboard", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDashboard(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer, ByVal PageToGet As eDashBoardPage) As System.Data.DataSet
            ' The reply's DataSet is rebuilt from the XML schema and data that the service
            ' returns. DaysAhead and PageToGet are sent as given, with no range check on this
            ' side.
            Dim results() As Object = Me.Invoke("GetDashboard", New Object() {Username, password, UserID, DaysAhead, PageToGet})
            ' A reference-type cast: if the service returns no DataSet, the result is Nothing, so
            ' callers should test it before touching Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDashboardAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer, ByVal PageToGet As eDashBoardPage)
            ' Sends the same five values with no userState.
            Me.GetDashboardAsync(Username, password, UserID, DaysAhead, PageToGet, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDashboardAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer, ByVal PageToGet As eDashBoardPage, ByVal userState As Object)
            ' First asynchronous GetDashboard call on this instance creates the callback, and
            ' later calls reuse it.
            If (Me.GetDashboardOperationCompleted Is Nothing) Then
                Me.GetDashboardOperationCompleted = AddressOf Me.OnGetDashboardOperationCompleted
            End If
            ' The dashboard DataSet arrives later inside the completion args, not as a return
            ' value.
            Me.InvokeAsync("GetDashboard", New Object() {Username, password, UserID, DaysAhead, PageToGet}, Me.GetDashboardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler shared by all asynchronous GetDashboard requests of this instance.
        ''' </summary>
        Private Sub OnGetDashboardOperationCompleted(ByVal arg As Object)
            ' Skips the work entirely when GetDashboardCompleted has no handlers.
            If (Not (Me.GetDashboardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On failure Results is not usable and Error carries the exception, so subscribers
                ' must check Error first.
                RaiseEvent GetDashboardCompleted(Me, New GetDashboardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyComments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPropertyComments(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal NumberOfRecords As Integer) As System.Data.DataSet
            ' NumberOfRecords goes to the service unchanged. Whatever limit it implies is applied
            ' by the service, not here.
            Dim results() As Object = Me.Invoke("GetPropertyComments", New Object() {Username, password, UserID, PropertyID, NumberOfRecords})
            ' Nothing comes back as Nothing, so an absent DataSet must be handled by the caller.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyCommentsAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal NumberOfRecords As Integer)
            ' Starts the request without a state object.
            Me.GetPropertyCommentsAsync(Username, password, UserID, PropertyID, NumberOfRecords, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyCommentsAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal NumberOfRecords As Integer, ByVal userState As Object)
            ' Lazily creates the callback for GetPropertyComments, once per instance.
            If (Me.GetPropertyCommentsOperationCompleted Is Nothing) Then
                Me.GetPropertyCommentsOperationCompleted = AddressOf Me.OnGetPropertyCommentsOperationCompleted
            End If
            ' Asynchronous counterpart of the blocking call, with the argument order kept
            ' identical.
            Me.InvokeAsync("GetPropertyComments", New Object() {Username, password, UserID, PropertyID, NumberOfRecords}, Me.GetPropertyCommentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base-class completion into a GetPropertyCommentsCompleted event.
        ''' </summary>
        Private Sub OnGetPropertyCommentsOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event means the reply is discarded.
            If (Not (Me.GetPropertyCommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results, error, cancellation flag and caller state pass through
                ' unchanged.
                RaiseEvent GetPropertyCommentsCompleted(Me, New GetPropertyCommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddPropertyComment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AddPropertyComment(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal Comment As String) As Integer
            ' The comment text is sent as a plain string element. A Nothing Comment is serialized
            ' by the XmlSerializer rather than rejected here.
            Dim results() As Object = Me.Invoke("AddPropertyComment", New Object() {Username, Password, UserID, PropertyID, Comment})
            ' As with the other Integer replies, an empty first element becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddPropertyCommentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal Comment As String)
            ' Nothing is used as userState, so concurrent calls can't be distinguished on
            ' completion.
            Me.AddPropertyCommentAsync(Username, Password, UserID, PropertyID, Comment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddPropertyCommentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal Comment As String, ByVal userState As Object)
            ' One callback per instance, created on first use.
            If (Me.AddPropertyCommentOperationCompleted Is Nothing) Then
                Me.AddPropertyCommentOperationCompleted = AddressOf Me.OnAddPropertyCommentOperationCompleted
            End If
            ' The returned Integer is delivered later through AddPropertyCommentCompleted.
            Me.InvokeAsync("AddPropertyComment", New Object() {Username, Password, UserID, PropertyID, Comment}, Me.AddPropertyCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for all asynchronous AddPropertyComment completions on this proxy.
        ''' </summary>
        Private Sub OnAddPropertyCommentOperationCompleted(ByVal arg As Object)
            ' Only does work if AddPropertyCommentCompleted has a subscriber.
            If (Not (Me.AddPropertyCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion for subscribers without inspecting Error or Results.
                RaiseEvent AddPropertyCommentCompleted(Me, New AddPropertyCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeletePropertyComment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeletePropertyComment(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer) As String
            ' RowID and PropertyID are both sent, in that order after UserID. Swapping them in the
            ' array would address a different record without any local error.
            Dim results() As Object = Me.Invoke("DeletePropertyComment", New Object() {Username, Password, UserID, PropertyID, RowID})
            ' The service's reply string is returned as is, or Nothing when the element is empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeletePropertyCommentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer)
            ' Delegates to the full overload with no state.
            Me.DeletePropertyCommentAsync(Username, Password, UserID, PropertyID, RowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeletePropertyCommentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            ' Callback field for DeletePropertyComment, filled in once per instance.
            If (Me.DeletePropertyCommentOperationCompleted Is Nothing) Then
                Me.DeletePropertyCommentOperationCompleted = AddressOf Me.OnDeletePropertyCommentOperationCompleted
            End If
            ' Fire-and-continue call, with the result arriving on DeletePropertyCommentCompleted.
            Me.InvokeAsync("DeletePropertyComment", New Object() {Username, Password, UserID, PropertyID, RowID}, Me.DeletePropertyCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives every asynchronous DeletePropertyComment completion for this instance.
        ''' </summary>
        Private Sub OnDeletePropertyCommentOperationCompleted(ByVal arg As Object)
            ' No handler attached means no event and no visible error.
            If (Not (Me.DeletePropertyCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are forwarded so subscribers can tell a failed delete from a
                ' finished one.
                RaiseEvent DeletePropertyCommentCompleted(Me, New DeletePropertyCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UpdatePropertyComment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdatePropertyComment(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer, ByVal Comment As String) As String
            ' Six values in signature order, with RowID before Comment. Both are needed because
            ' the update targets an existing row.
            Dim results() As Object = Me.Invoke("UpdatePropertyComment", New Object() {Username, Password, UserID, PropertyID, RowID, Comment})
            ' String reply, or Nothing if the service sent no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdatePropertyCommentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer, ByVal Comment As String)
            ' Passes Nothing as the state object.
            Me.UpdatePropertyCommentAsync(Username, Password, UserID, PropertyID, RowID, Comment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdatePropertyCommentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer, ByVal Comment As String, ByVal userState As Object)
            ' Created on the first asynchronous UpdatePropertyComment call and reused afterwards.
            If (Me.UpdatePropertyCommentOperationCompleted Is Nothing) Then
                Me.UpdatePropertyCommentOperationCompleted = AddressOf Me.OnUpdatePropertyCommentOperationCompleted
            End If
            ' Returns immediately, and the service's answer comes through
            ' UpdatePropertyCommentCompleted.
            Me.InvokeAsync("UpdatePropertyComment", New Object() {Username, Password, UserID, PropertyID, RowID, Comment}, Me.UpdatePropertyCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler shared by every asynchronous UpdatePropertyComment on this proxy.
        ''' </summary>
        Private Sub OnUpdatePropertyCommentOperationCompleted(ByVal arg As Object)
            ' Skips raising when UpdatePropertyCommentCompleted has no handler.
            If (Not (Me.UpdatePropertyCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands subscribers the raw completion data in the operation's args type.
                RaiseEvent UpdatePropertyCommentCompleted(Me, New UpdatePropertyCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/IsUserManaged", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function IsUserManaged(ByVal Username As String, ByVal password As String, ByVal UserID As Integer) As Boolean
            ' Only three values are sent: the two credentials and UserID.
            Dim results() As Object = Me.Invoke("IsUserManaged", New Object() {Username, password, UserID})
            ' The Boolean cast maps a Nothing reply element to False, so False covers both a
            ' negative answer and an empty reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsUserManagedAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer)
            ' No state object is attached to this request.
            Me.IsUserManagedAsync(Username, password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsUserManagedAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Lazily created callback, one per proxy instance.
            If (Me.IsUserManagedOperationCompleted Is Nothing) Then
                Me.IsUserManagedOperationCompleted = AddressOf Me.OnIsUserManagedOperationCompleted
            End If
            ' The Boolean answer is delivered later through IsUserManagedCompleted.
            Me.InvokeAsync("IsUserManaged", New Object() {Username, password, UserID}, Me.IsUserManagedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles all asynchronous IsUserManaged completions of this instance.
        ''' </summary>
        Private Sub OnIsUserManagedOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber.
            If (Not (Me.IsUserManagedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result stays in the raw Results array, and Error must be checked before
                ' using it.
                RaiseEvent IsUserManagedCompleted(Me, New IsUserManagedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddNewTaxLocation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AddNewTaxLocation(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal Location As String, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal) As String
            ' SalesTax, TouristTax and OtherTax are Decimal, so a value such as 7.25 is written
            ' exactly as decimal text, with no binary floating-point rounding. The values are not
            ' range-checked here, so negative or zero rates are sent as given.
            Dim results() As Object = Me.Invoke("AddNewTaxLocation", New Object() {Username, Password, LoggedOnUserID, Location, SalesTax, TouristTax, OtherTax})
            ' The service's reply is returned as a string, or Nothing when empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewTaxLocationAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal Location As String, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal)
            ' Forwards the seven values with Nothing as userState.
            Me.AddNewTaxLocationAsync(Username, Password, LoggedOnUserID, Location, SalesTax, TouristTax, OtherTax, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewTaxLocationAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal Location As String, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal, ByVal userState As Object)
            ' This operation's callback is created once per instance on first use.
            If (Me.AddNewTaxLocationOperationCompleted Is Nothing) Then
                Me.AddNewTaxLocationOperationCompleted = AddressOf Me.OnAddNewTaxLocationOperationCompleted
            End If
            ' Same argument order as the blocking call, with LoggedOnUserID third.
            Me.InvokeAsync("AddNewTaxLocation", New Object() {Username, Password, LoggedOnUserID, Location, SalesTax, TouristTax, OtherTax}, Me.AddNewTaxLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives every asynchronous AddNewTaxLocation completion on this instance.
        ''' </summary>
        Private Sub OnAddNewTaxLocationOperationCompleted(ByVal arg As Object)
            ' Drops the completion when AddNewTaxLocationCompleted has no handlers.
            If (Not (Me.AddNewTaxLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancellation and the caller's state unchanged to
                ' subscribers.
                RaiseEvent AddNewTaxLocationCompleted(Me, New AddNewTaxLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
