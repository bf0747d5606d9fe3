' Wraps escrow-payment operations of a remote SOAP web service as methods on the proxy class, and
' offers most of them both as a blocking call and as an event-based asynchronous call. A blocking
' function puts its arguments into an object array in parameter order, passes the array to the
' inherited Invoke with the operation name, and casts the first returned element to String or
' Integer. Each asynchronous path stores a completion callback in a per-operation field the first
' time it runs, then starts InvokeAsync with that callback and the caller's userState. The
' callback wraps the library's InvokeCompletedEventArgs in an operation-specific completed-event
' argument and raises the matching event. A caller wanting the outcome must have a handler on the
' ...Completed event by the time the call finishes, because completions that find no handler are
' dropped.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the add-payment operation and returns at once, without waiting for the server.
        ''' The outcome arrives later through EscrowAddPaymentCompleted. userState comes back
        ''' unchanged in the event arguments, so a caller with several calls in flight can match
        ''' each completion to its request.
        ''' </summary>
        Public Overloads Sub EscrowAddPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal CleanID As Integer, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal WorkOrderID As Integer, ByVal GuestPaymentID As Integer, ByVal PaymentMethod As Integer, ByVal userState As Object)
            ' The callback delegate is built only on the first asynchronous call and then kept in
            ' the field. Later calls reuse the same instance, and every call to this operation on
            ' this proxy shares one completion routine.
            If (Me.EscrowAddPaymentOperationCompleted Is Nothing) Then
                Me.EscrowAddPaymentOperationCompleted = AddressOf Me.OnEscrowAddPaymentOperationCompleted
            End If
            ' The array carries seventeen values, and their order must match the operation's
            ' parameter list, because the wrapped SOAP style writes them as child elements by
            ' position. The library finds the message layout by looking up the name string among
            ' this proxy's SOAP-attributed methods, so the string must match that method's name
            ' exactly.
            Me.InvokeAsync("EscrowAddPayment", New Object() {UserName, Password, MCUserID, StaffID, PropertyID, StatementDate, Category, Description, Amount, ContactID, RecurringPaymentID, CleanID, InvoiceRowID, BookingID, WorkOrderID, GuestPaymentID, PaymentMethod}, Me.EscrowAddPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the library reports that an add-payment call has finished. arg is an
        ''' InvokeCompletedEventArgs that holds the result array, any exception, the cancelled flag
        ''' and the original userState.
        ''' </summary>
        Private Sub OnEscrowAddPaymentOperationCompleted(ByVal arg As Object)
            ' EscrowAddPaymentCompletedEvent is the event's implicit backing delegate and is
            ' Nothing while no handler is attached. In that case the completion is ignored, and so
            ' is any error it carries.
            If (Not (Me.EscrowAddPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through untouched and no result is
                ' cast here. A failed or cancelled call therefore still raises the event, with
                ' Error or Cancelled set.
                RaiseEvent EscrowAddPaymentCompleted(Me, New EscrowAddPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped means the request body is one element named after the
        ''' operation, in the service namespace, with one child element per argument. The response
        ''' is read from the same namespace, and the action string is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowAddPaymentToAllProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowAddPaymentToAllProperties(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal PaymentMethod As Integer) As String
            ' Invoke blocks the calling thread until the response is read. A SOAP fault or a
            ' transport failure is thrown from here as an exception, so no string is returned in
            ' those cases.
            Dim results() As Object = Me.Invoke("EscrowAddPaymentToAllProperties", New Object() {UserName, Password, MCUserID, StaffID, StatementDate, Category, Description, Amount, ContactID, RecurringPaymentID, PaymentMethod})
            ' results(0) holds the operation's single return value. If the response carries no
            ' value it deserializes to Nothing, and CType leaves a String as Nothing, so callers
            ' should test for Nothing as well as for text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. Completions started this way
        ''' cannot be told apart by their state object.
        ''' </summary>
        Public Overloads Sub EscrowAddPaymentToAllPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal PaymentMethod As Integer)
            ' Forwards all eleven arguments unchanged to the overload that takes userState. That
            ' overload does the actual work.
            Me.EscrowAddPaymentToAllPropertiesAsync(UserName, Password, MCUserID, StaffID, StatementDate, Category, Description, Amount, ContactID, RecurringPaymentID, PaymentMethod, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of EscrowAddPaymentToAllProperties. It takes the same eleven values as
        ''' the blocking function and reports through EscrowAddPaymentToAllPropertiesCompleted
        ''' instead of returning.
        ''' </summary>
        Public Overloads Sub EscrowAddPaymentToAllPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StatementDate As Date, ByVal Category As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal ContactID As Integer, ByVal RecurringPaymentID As Integer, ByVal PaymentMethod As Integer, ByVal userState As Object)
            ' The delegate is created the first time only, the same lazy pattern as the other
            ' operations. Each operation has its own field, so the callbacks of different
            ' operations never mix.
            If (Me.EscrowAddPaymentToAllPropertiesOperationCompleted Is Nothing) Then
                Me.EscrowAddPaymentToAllPropertiesOperationCompleted = AddressOf Me.OnEscrowAddPaymentToAllPropertiesOperationCompleted
            End If
            ' The array order must stay identical to the one used by the blocking function above.
            ' Both reach the same server operation, so a reordering in one place only would send
            ' values under the wrong element names.
            Me.InvokeAsync("EscrowAddPaymentToAllProperties", New Object() {UserName, Password, MCUserID, StaffID, StatementDate, Category, Description, Amount, ContactID, RecurringPaymentID, PaymentMethod}, Me.EscrowAddPaymentToAllPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the all-properties call. The library calls it with an
        ''' InvokeCompletedEventArgs boxed as Object.
        ''' </summary>
        Private Sub OnEscrowAddPaymentToAllPropertiesOperationCompleted(ByVal arg As Object)
            ' The handler check comes before the cast, so the arguments are unpacked only when
            ' someone is listening.
            If (Not (Me.EscrowAddPaymentToAllPropertiesCompletedEvent) Is Nothing) Then
                ' This cast assumes the library always passes InvokeCompletedEventArgs to this
                ' callback. It would throw if the routine were wired to something else.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result is still inside the Results array at this point. Turning it
                ' into a typed value is left to the event-argument object built here.
                RaiseEvent EscrowAddPaymentToAllPropertiesCompleted(Me, New EscrowAddPaymentToAllPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP binding for adding a recurring payment. Unlike most operations here, this one
        ''' returns an Integer rather than a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowAddRecurringPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowAddRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer, ByVal DefaultAmount As Decimal, ByVal Description As String, ByVal EscrowCategory As Integer, ByVal ApplyToAllProperties As Integer, ByVal DayOfMonth As Integer) As Integer
            ' Nine values are sent. Note the order ContactID, DefaultAmount, Description,
            ' EscrowCategory, which differs from the update operation further down, so arguments
            ' cannot be copied across positionally.
            Dim results() As Object = Me.Invoke("EscrowAddRecurringPayment", New Object() {UserName, Password, UserID, ContactID, DefaultAmount, Description, EscrowCategory, ApplyToAllProperties, DayOfMonth})
            ' In Visual Basic, CType of Nothing to Integer gives 0. If the response has no value,
            ' the caller receives 0 and no exception, for example a nil return becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Overload without userState that passes Nothing through. It suits callers that start only
        ''' one recurring-payment add at a time.
        ''' </summary>
        Public Overloads Sub EscrowAddRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer, ByVal DefaultAmount As Decimal, ByVal Description As String, ByVal EscrowCategory As Integer, ByVal ApplyToAllProperties As Integer, ByVal DayOfMonth As Integer)
            ' Delegates to the full overload so the lazy callback setup lives in one place.
            Me.EscrowAddRecurringPaymentAsync(UserName, Password, UserID, ContactID, DefaultAmount, Description, EscrowCategory, ApplyToAllProperties, DayOfMonth, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the add without blocking. The Integer result is available only through
        ''' EscrowAddRecurringPaymentCompleted, not as a return value.
        ''' </summary>
        Public Overloads Sub EscrowAddRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer, ByVal DefaultAmount As Decimal, ByVal Description As String, ByVal EscrowCategory As Integer, ByVal ApplyToAllProperties As Integer, ByVal DayOfMonth As Integer, ByVal userState As Object)
            ' This first-use check is not synchronized. Two threads starting their first call
            ' together may each assign a delegate, but both point at the same routine.
            If (Me.EscrowAddRecurringPaymentOperationCompleted Is Nothing) Then
                Me.EscrowAddRecurringPaymentOperationCompleted = AddressOf Me.OnEscrowAddRecurringPaymentOperationCompleted
            End If
            ' The same nine values in the same order as the blocking call.
            Me.InvokeAsync("EscrowAddRecurringPayment", New Object() {UserName, Password, UserID, ContactID, DefaultAmount, Description, EscrowCategory, ApplyToAllProperties, DayOfMonth}, Me.EscrowAddRecurringPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the recurring-payment add.
        ''' </summary>
        Private Sub OnEscrowAddRecurringPaymentOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the server's result for this call is lost, because nothing else
            ' stores it.
            If (Not (Me.EscrowAddRecurringPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array goes to the event arguments unchanged. The Integer sits
                ' at index 0, as in the blocking function.
                RaiseEvent EscrowAddRecurringPaymentCompleted(Me, New EscrowAddRecurringPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update operation for a single transaction row, identified by RowID within PropertyID. It
        ''' returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowUpdateTransactionsWeb", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowUpdateTransactionsWeb(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer, ByVal StatementDate As Date, ByVal Description As String, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal ContactID As Integer, ByVal Category As Integer, ByVal PaymentMethod As Integer) As String
            ' Credit and Debit are both always sent as separate decimals. The proxy does not check
            ' that only one of them is non-zero, so any such rule rests with the server.
            Dim results() As Object = Me.Invoke("EscrowUpdateTransactionsWeb", New Object() {UserName, Password, UserID, StaffID, PropertyID, RowID, StatementDate, Description, Credit, Debit, ContactID, Category, PaymentMethod})
            ' The returned string is handed back as is. The proxy does not interpret it as a
            ' success or failure code.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState. It forwards thirteen arguments plus Nothing.
        ''' </summary>
        Public Overloads Sub EscrowUpdateTransactionsWebAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer, ByVal StatementDate As Date, ByVal Description As String, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal ContactID As Integer, ByVal Category As Integer, ByVal PaymentMethod As Integer)
            Me.EscrowUpdateTransactionsWebAsync(UserName, Password, UserID, StaffID, PropertyID, RowID, StatementDate, Description, Credit, Debit, ContactID, Category, PaymentMethod, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the single-row transaction update. The caller's thread is not
        ''' blocked while the request is in flight.
        ''' </summary>
        Public Overloads Sub EscrowUpdateTransactionsWebAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal RowID As Integer, ByVal StatementDate As Date, ByVal Description As String, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal ContactID As Integer, ByVal Category As Integer, ByVal PaymentMethod As Integer, ByVal userState As Object)
            ' The delegate is created lazily, the same pattern as the other operations.
            If (Me.EscrowUpdateTransactionsWebOperationCompleted Is Nothing) Then
                Me.EscrowUpdateTransactionsWebOperationCompleted = AddressOf Me.OnEscrowUpdateTransactionsWebOperationCompleted
            End If
            ' The argument order matches the blocking EscrowUpdateTransactionsWeb exactly, which
            ' the wrapped message layout requires.
            Me.InvokeAsync("EscrowUpdateTransactionsWeb", New Object() {UserName, Password, UserID, StaffID, PropertyID, RowID, StatementDate, Description, Credit, Debit, ContactID, Category, PaymentMethod}, Me.EscrowUpdateTransactionsWebOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the single-row transaction update.
        ''' </summary>
        Private Sub OnEscrowUpdateTransactionsWebOperationCompleted(ByVal arg As Object)
            ' The event-backing check avoids building event arguments when no handler is attached.
            If (Not (Me.EscrowUpdateTransactionsWebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors such as SOAP faults arrive in invokeArgs.Error and are not thrown. A
                ' handler that ignores Error will not notice a failure.
                RaiseEvent EscrowUpdateTransactionsWebCompleted(Me, New EscrowUpdateTransactionsWebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Batch form of the transaction update. It sends a whole DataSet of transactions for one
        ''' property instead of one row's fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowUpdateTransactions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowUpdateTransactions(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal dsTransactions As System.Data.DataSet) As String
            ' The library serializes the DataSet as XML inside the request. The local DataSet
            ' object is not changed by the call, because only a string comes back.
            Dim results() As Object = Me.Invoke("EscrowUpdateTransactions", New Object() {UserName, Password, UserID, StaffID, PropertyID, dsTransactions})
            ' The String result is taken from index 0. Nothing is possible if the response carries
            ' no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState for the batch update.
        ''' </summary>
        Public Overloads Sub EscrowUpdateTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal dsTransactions As System.Data.DataSet)
            Me.EscrowUpdateTransactionsAsync(UserName, Password, UserID, StaffID, PropertyID, dsTransactions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous batch update. Changing the DataSet after this call returns may race with
        ''' its serialization, because the request runs in the background.
        ''' </summary>
        Public Overloads Sub EscrowUpdateTransactionsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal dsTransactions As System.Data.DataSet, ByVal userState As Object)
            ' The callback field is set on first use and reused afterwards.
            If (Me.EscrowUpdateTransactionsOperationCompleted Is Nothing) Then
                Me.EscrowUpdateTransactionsOperationCompleted = AddressOf Me.OnEscrowUpdateTransactionsOperationCompleted
            End If
            ' Six values, ending with the DataSet, in the order the operation's parameters
            ' declare.
            Me.InvokeAsync("EscrowUpdateTransactions", New Object() {UserName, Password, UserID, StaffID, PropertyID, dsTransactions}, Me.EscrowUpdateTransactionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the batch transaction update.
        ''' </summary>
        Private Sub OnEscrowUpdateTransactionsOperationCompleted(ByVal arg As Object)
            ' Nothing happens when no handler is attached to EscrowUpdateTransactionsCompleted.
            If (Not (Me.EscrowUpdateTransactionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The library's completion arguments are rewrapped in the operation-specific type
                ' so handlers get a typed event.
                RaiseEvent EscrowUpdateTransactionsCompleted(Me, New EscrowUpdateTransactionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates an existing recurring payment chosen by RecurringPaymentID. Its parameter order
        ''' is ContactID, EscrowCategory, Description, DefaultAmount, which differs from
        ''' EscrowAddRecurringPayment.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebEscrowUpdateRecurringPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebEscrowUpdateRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal RecurringPaymentID As Integer, ByVal ContactID As Integer, ByVal EscrowCategory As Integer, ByVal Description As String, ByVal DefaultAmount As Decimal, ByVal ApplyToAllProperties As Integer, ByVal DayOfMonth As Integer) As String
            ' Ten values are sent in the order of the function's own parameters, which is also the
            ' order of the wrapped request elements.
            Dim results() As Object = Me.Invoke("WebEscrowUpdateRecurringPayment", New Object() {UserName, Password, UserID, RecurringPaymentID, ContactID, EscrowCategory, Description, DefaultAmount, ApplyToAllProperties, DayOfMonth})
            ' A String result, where the matching add operation returns an Integer.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState. It appends Nothing and forwards the call.
        ''' </summary>
        Public Overloads Sub WebEscrowUpdateRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal RecurringPaymentID As Integer, ByVal ContactID As Integer, ByVal EscrowCategory As Integer, ByVal Description As String, ByVal DefaultAmount As Decimal, ByVal ApplyToAllProperties As Integer, ByVal DayOfMonth As Integer)
            Me.WebEscrowUpdateRecurringPaymentAsync(UserName, Password, UserID, RecurringPaymentID, ContactID, EscrowCategory, Description, DefaultAmount, ApplyToAllProperties, DayOfMonth, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the recurring-payment update. It reports through
        ''' WebEscrowUpdateRecurringPaymentCompleted.
        ''' </summary>
        Public Overloads Sub WebEscrowUpdateRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal RecurringPaymentID As Integer, ByVal ContactID As Integer, ByVal EscrowCategory As Integer, ByVal Description As String, ByVal DefaultAmount As Decimal, ByVal ApplyToAllProperties As Integer, ByVal DayOfMonth As Integer, ByVal userState As Object)
            ' The delegate is created lazily the first time and kept for all later calls.
            If (Me.WebEscrowUpdateRecurringPaymentOperationCompleted Is Nothing) Then
                Me.WebEscrowUpdateRecurringPaymentOperationCompleted = AddressOf Me.OnWebEscrowUpdateRecurringPaymentOperationCompleted
            End If
            ' The same ten-value array as the blocking function. The two must be changed together.
            Me.InvokeAsync("WebEscrowUpdateRecurringPayment", New Object() {UserName, Password, UserID, RecurringPaymentID, ContactID, EscrowCategory, Description, DefaultAmount, ApplyToAllProperties, DayOfMonth}, Me.WebEscrowUpdateRecurringPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the recurring-payment update.
        ''' </summary>
        Private Sub OnWebEscrowUpdateRecurringPaymentOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completion, including any error, is ignored.
            If (Not (Me.WebEscrowUpdateRecurringPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed back so the handler can relate this completion to the call
                ' that started it.
                RaiseEvent WebEscrowUpdateRecurringPaymentCompleted(Me, New WebEscrowUpdateRecurringPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Links a recurring payment to one property with its own Amount and DayOfMonth. It returns
        ''' an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebAddEscrowRecurringPaymentsProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebAddEscrowRecurringPaymentsProperties(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal EscrowRecurringPaymentsID As Integer, ByVal Amount As Decimal, ByVal DayOfMonth As Integer) As Integer
            ' Seven values are sent. EscrowRecurringPaymentsID comes after PropertyID here, while
            ' the update operation below puts RowID first.
            Dim results() As Object = Me.Invoke("WebAddEscrowRecurringPaymentsProperties", New Object() {UserName, Password, MCUserID, PropertyID, EscrowRecurringPaymentsID, Amount, DayOfMonth})
            ' A nil response becomes 0 through CType, so a returned 0 and a missing value look the
            ' same to the caller.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Overload without userState. It forwards seven arguments plus Nothing.
        ''' </summary>
        Public Overloads Sub WebAddEscrowRecurringPaymentsPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal EscrowRecurringPaymentsID As Integer, ByVal Amount As Decimal, ByVal DayOfMonth As Integer)
            Me.WebAddEscrowRecurringPaymentsPropertiesAsync(UserName, Password, MCUserID, PropertyID, EscrowRecurringPaymentsID, Amount, DayOfMonth, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the per-property link add. The Integer result is available only in
        ''' the completed event.
        ''' </summary>
        Public Overloads Sub WebAddEscrowRecurringPaymentsPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal EscrowRecurringPaymentsID As Integer, ByVal Amount As Decimal, ByVal DayOfMonth As Integer, ByVal userState As Object)
            ' The callback field is filled the first time this operation runs asynchronously.
            If (Me.WebAddEscrowRecurringPaymentsPropertiesOperationCompleted Is Nothing) Then
                Me.WebAddEscrowRecurringPaymentsPropertiesOperationCompleted = AddressOf Me.OnWebAddEscrowRecurringPaymentsPropertiesOperationCompleted
            End If
            ' The array must mirror the blocking function's order exactly.
            Me.InvokeAsync("WebAddEscrowRecurringPaymentsProperties", New Object() {UserName, Password, MCUserID, PropertyID, EscrowRecurringPaymentsID, Amount, DayOfMonth}, Me.WebAddEscrowRecurringPaymentsPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the per-property link add.
        ''' </summary>
        Private Sub OnWebAddEscrowRecurringPaymentsPropertiesOperationCompleted(ByVal arg As Object)
            ' Handler check on the event's backing delegate. Without a handler, the result is
            ' dropped.
            If (Not (Me.WebAddEscrowRecurringPaymentsPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays boxed in Results at index 0 when it is handed to the
                ' event arguments.
                RaiseEvent WebAddEscrowRecurringPaymentsPropertiesCompleted(Me, New WebAddEscrowRecurringPaymentsPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates an existing per-property link chosen by RowID. Only Amount is changeable here;
        ''' unlike the add operation, DayOfMonth is not sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebUpdateEscrowRecurringPaymentsProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebUpdateEscrowRecurringPaymentsProperties(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RowID As Integer, ByVal EscrowRecurringPaymentsID As Integer, ByVal PropertyID As Integer, ByVal Amount As Decimal) As String
            ' Seven values in the order MCUserID, RowID, EscrowRecurringPaymentsID, PropertyID,
            ' Amount, after the credentials.
            Dim results() As Object = Me.Invoke("WebUpdateEscrowRecurringPaymentsProperties", New Object() {UserName, Password, MCUserID, RowID, EscrowRecurringPaymentsID, PropertyID, Amount})
            ' A String result, which may be Nothing if the response carries no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState for the link update.
        ''' </summary>
        Public Overloads Sub WebUpdateEscrowRecurringPaymentsPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RowID As Integer, ByVal EscrowRecurringPaymentsID As Integer, ByVal PropertyID As Integer, ByVal Amount As Decimal)
            Me.WebUpdateEscrowRecurringPaymentsPropertiesAsync(UserName, Password, MCUserID, RowID, EscrowRecurringPaymentsID, PropertyID, Amount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous link update. It reports through
        ''' WebUpdateEscrowRecurringPaymentsPropertiesCompleted.
        ''' </summary>
        Public Overloads Sub WebUpdateEscrowRecurringPaymentsPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RowID As Integer, ByVal EscrowRecurringPaymentsID As Integer, ByVal PropertyID As Integer, ByVal Amount As Decimal, ByVal userState As Object)
            ' The delegate is created lazily and shared by every asynchronous call to this
            ' operation.
            If (Me.WebUpdateEscrowRecurringPaymentsPropertiesOperationCompleted Is Nothing) Then
                Me.WebUpdateEscrowRecurringPaymentsPropertiesOperationCompleted = AddressOf Me.OnWebUpdateEscrowRecurringPaymentsPropertiesOperationCompleted
            End If
            ' The argument order matches the blocking update above.
            Me.InvokeAsync("WebUpdateEscrowRecurringPaymentsProperties", New Object() {UserName, Password, MCUserID, RowID, EscrowRecurringPaymentsID, PropertyID, Amount}, Me.WebUpdateEscrowRecurringPaymentsPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the link update.
        ''' </summary>
        Private Sub OnWebUpdateEscrowRecurringPaymentsPropertiesOperationCompleted(ByVal arg As Object)
            ' The completion is ignored when no handler is attached.
            If (Not (Me.WebUpdateEscrowRecurringPaymentsPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded so the handler can tell a failure from a
                ' normal result.
                RaiseEvent WebUpdateEscrowRecurringPaymentsPropertiesCompleted(Me, New WebUpdateEscrowRecurringPaymentsPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes a per-property link chosen by RowID and PropertyID. Besides the credentials and
        ''' MCUserID, it sends only these two values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebDeleteEscrowRecurringPaymentsProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebDeleteEscrowRecurringPaymentsProperties(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RowID As Integer, ByVal PropertyID As Integer) As String
            ' Five values in total. Whether RowID alone would be enough is decided by the server,
            ' not here.
            Dim results() As Object = Me.Invoke("WebDeleteEscrowRecurringPaymentsProperties", New Object() {UserName, Password, MCUserID, RowID, PropertyID})
            ' Returns the server's String unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState for the delete.
        ''' </summary>
        Public Overloads Sub WebDeleteEscrowRecurringPaymentsPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RowID As Integer, ByVal PropertyID As Integer)
            Me.WebDeleteEscrowRecurringPaymentsPropertiesAsync(UserName, Password, MCUserID, RowID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous delete. The caller learns the outcome only through
        ''' WebDeleteEscrowRecurringPaymentsPropertiesCompleted.
        ''' </summary>
        Public Overloads Sub WebDeleteEscrowRecurringPaymentsPropertiesAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RowID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The callback is created on the first asynchronous delete and reused afterwards.
            If (Me.WebDeleteEscrowRecurringPaymentsPropertiesOperationCompleted Is Nothing) Then
                Me.WebDeleteEscrowRecurringPaymentsPropertiesOperationCompleted = AddressOf Me.OnWebDeleteEscrowRecurringPaymentsPropertiesOperationCompleted
            End If
            ' The same five values in the same order as the blocking delete.
            Me.InvokeAsync("WebDeleteEscrowRecurringPaymentsProperties", New Object() {UserName, Password, MCUserID, RowID, PropertyID}, Me.WebDeleteEscrowRecurringPaymentsPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the per-property link delete.
        ''' </summary>
        Private Sub OnWebDeleteEscrowRecurringPaymentsPropertiesOperationCompleted(ByVal arg As Object)
            ' A delete whose completion finds no handler still takes effect on the server, but its
            ' reply is discarded.
            If (Not (Me.WebDeleteEscrowRecurringPaymentsPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The library's arguments are wrapped in the operation-specific event type.
                RaiseEvent WebDeleteEscrowRecurringPaymentsPropertiesCompleted(Me, New WebDeleteEscrowRecurringPaymentsPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Batch update of recurring payments, sent as a DataSet, where
        ''' WebEscrowUpdateRecurringPayment sends a single payment's fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowUpdateRecurringPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowUpdateRecurringPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPayments As System.Data.DataSet) As String
            ' Four values. The DataSet is serialized into the request and is not modified by the
            ' call.
            Dim results() As Object = Me.Invoke("EscrowUpdateRecurringPayment", New Object() {UserName, Password, UserID, dsPayments})
            ' The String result is taken from index 0 of the response array.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState that forwards Nothing.
        ''' </summary>
        Public Overloads Sub EscrowUpdateRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPayments As System.Data.DataSet)
            Me.EscrowUpdateRecurringPaymentAsync(UserName, Password, UserID, dsPayments, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous batch recurring-payment update. Avoid changing dsPayments until the
        ''' completion arrives, since the request is built in the background.
        ''' </summary>
        Public Overloads Sub EscrowUpdateRecurringPaymentAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPayments As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is set lazily the first time, as with every operation in this class.
            If (Me.EscrowUpdateRecurringPaymentOperationCompleted Is Nothing) Then
                Me.EscrowUpdateRecurringPaymentOperationCompleted = AddressOf Me.OnEscrowUpdateRecurringPaymentOperationCompleted
            End If
            ' The array order matches the blocking EscrowUpdateRecurringPayment.
            Me.InvokeAsync("EscrowUpdateRecurringPayment", New Object() {UserName, Password, UserID, dsPayments}, Me.EscrowUpdateRecurringPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for the batch recurring-payment update.
        ''' </summary>
        Private Sub OnEscrowUpdateRecurringPaymentOperationCompleted(ByVal arg As Object)
            ' Without a handler, this completion and any error in it are ignored.
            If (Not (Me.EscrowUpdateRecurringPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four fields of the library's completion arguments go to the typed event
                ' arguments unchanged.
                RaiseEvent EscrowUpdateRecurringPaymentCompleted(Me, New EscrowUpdateRecurringPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
