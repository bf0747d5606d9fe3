' Gives callers typed methods for thirteen remote SOAP operations, each offered as a synchronous
' call that blocks on SoapHttpClientProtocol.Invoke and as an asynchronous call that returns at
' once and reports back through an event. Every operation takes the same path: its arguments are
' packed into an object array in signature order, sent as a document/literal wrapped request, and
' the first element of the reply array is cast to the declared return type. The two asynchronous
' overloads of each operation meet in one InvokeAsync call. That call's callback delegate is
' created on first use and kept in a per-operation member. The callback converts the library's
' InvokeCompletedEventArgs into an operation-specific event argument. Every call except
' CreateBrilenorRandomBookings sends Username, Password and an integer UserID or MCUserID as its
' first three values.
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
        ''' The first string is the SOAPAction header value. With Literal use and the Wrapped style,
        ''' the request body is one element named after the operation in the given namespace. Each
        ''' argument becomes a child element named after its VB parameter, so renaming a parameter
        ''' or reordering the list changes the XML sent even though callers still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCurrencyConversions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCurrencyConversions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Invoke looks up this method's SOAP metadata by the string name, so the string must
            ' match the method name exactly, and the array must follow the parameter order. The
            ' call blocks until the reply arrives. A SOAP fault is thrown as SoapException and a
            ' transport failure as WebException.
            Dim results() As Object = Me.Invoke("SaveCurrencyConversions", New Object() {Username, Password, UserID, ds})
            ' Index 0 of the reply array is the operation's return value. Any out or ByRef values
            ' would follow it, and this signature has none. If the reply carries no string, CType
            ' leaves Nothing, so callers should not assume a non-empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. Completed events from calls made through this
        ''' overload all report UserState as Nothing, so concurrent calls cannot be told apart in
        ''' the handler.
        ''' </summary>
        Public Overloads Sub SaveCurrencyConversionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveCurrencyConversionsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SaveCurrencyConversionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is built once per client instance, on the first asynchronous
            ' call, and the same delegate object is reused by every later call of this operation.
            If (Me.SaveCurrencyConversionsOperationCompleted Is Nothing) Then
                Me.SaveCurrencyConversionsOperationCompleted = AddressOf Me.OnSaveCurrencyConversionsOperationCompleted
            End If
            ' InvokeAsync reuses the metadata of the synchronous SaveCurrencyConversions method
            ' found by this name, so both methods must keep the same name and parameter list. The
            ' call returns immediately. Completion is posted to the synchronization context
            ' captured here, for example the UI thread of a Windows Forms caller. A non-null
            ' userState must be distinct from that of any still-pending call on this client,
            ' otherwise the library raises an exception.
            Me.InvokeAsync("SaveCurrencyConversions", New Object() {Username, Password, UserID, ds}, Me.SaveCurrencyConversionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The parameter is typed Object because the callback must match SendOrPostCallback.
        ''' InvokeAsync always hands it an InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnSaveCurrencyConversionsOperationCompleted(ByVal arg As Object)
            ' SaveCurrencyConversionsCompletedEvent is the backing field VB creates for the event,
            ' and it is Nothing when no handler is attached. In that case the reply and any Error
            ' are dropped without an exception, so a handler must be attached before the
            ' asynchronous call, not after.
            If (Not (Me.SaveCurrencyConversionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, so a handler can check
                ' Error and Cancelled before it reads the result taken from Results.
                RaiseEvent SaveCurrencyConversionsCompleted(Me, New SaveCurrencyConversionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-row counterpart of SaveCurrencyConversions. With RowID 12, FromCurrency "EUR",
        ''' ToCurrency "USD" and ExchangeRate 1.0850, the wrapper element holds seven children in
        ''' order, and the decimal is written as "1.0850" in invariant culture whatever the caller's
        ''' thread culture is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCurrencyConversion", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCurrencyConversion(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal ExchangeRate As Decimal) As String
            ' ExchangeRate is boxed as a Decimal, so it travels as xs:decimal with no conversion
            ' to Double and no rounding.
            Dim results() As Object = Me.Invoke("SaveCurrencyConversion", New Object() {Username, Password, UserID, RowID, FromCurrency, ToCurrency, ExchangeRate})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal ExchangeRate As Decimal)
            ' Eight-argument forwarder whose only addition is a Nothing userState.
            Me.SaveCurrencyConversionAsync(Username, Password, UserID, RowID, FromCurrency, ToCurrency, ExchangeRate, Nothing)
        End Sub
        
        Public Overloads Sub SaveCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal ExchangeRate As Decimal, ByVal userState As Object)
            ' Each operation has its own delegate member, so filling this one does not affect the
            ' callbacks of the other operations.
            If (Me.SaveCurrencyConversionOperationCompleted Is Nothing) Then
                Me.SaveCurrencyConversionOperationCompleted = AddressOf Me.OnSaveCurrencyConversionOperationCompleted
            End If
            ' The seven values must stay in the same order as the synchronous signature, because
            ' InvokeAsync maps them by position onto that method's parameters.
            Me.InvokeAsync("SaveCurrencyConversion", New Object() {Username, Password, UserID, RowID, FromCurrency, ToCurrency, ExchangeRate}, Me.SaveCurrencyConversionOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCurrencyConversionOperationCompleted(ByVal arg As Object)
            ' With no subscriber, a failed save is never reported. Callers that need the outcome
            ' must handle SaveCurrencyConversionCompleted or use the blocking method.
            If (Not (Me.SaveCurrencyConversionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveCurrencyConversionCompleted(Me, New SaveCurrencyConversionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Read operation returning a DataSet. The DataSet in the reply is rebuilt from its
        ''' embedded schema and data when the response is deserialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetAllCurrencies", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllCurrencies(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAllCurrencies", New Object() {Username, Password, UserID})
            ' If the reply has no DataSet content, results(0) is Nothing and so is the return
            ' value. Callers should test for Nothing before touching Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAllCurrenciesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' The three-argument overload adds a Nothing userState and defers all work to the
            ' four-argument form.
            Me.GetAllCurrenciesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetAllCurrenciesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetAllCurrenciesOperationCompleted Is Nothing) Then
                Me.GetAllCurrenciesOperationCompleted = AddressOf Me.OnGetAllCurrenciesOperationCompleted
            End If
            ' Same three leading values as the synchronous call. Only the operation name string
            ' selects the SOAP action and the response type.
            Me.InvokeAsync("GetAllCurrencies", New Object() {Username, Password, UserID}, Me.GetAllCurrenciesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllCurrenciesOperationCompleted(ByVal arg As Object)
            ' The check and the RaiseEvent below both read the event on the thread chosen by the
            ' synchronization context, not the thread that started the call.
            If (Not (Me.GetAllCurrenciesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllCurrenciesCompleted(Me, New GetAllCurrenciesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and reply shape as GetAllCurrencies, and only the name strings differ. A
        ''' copy-and-paste change that misses the Invoke string would silently call the wrong remote
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetHAPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHAPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetHAPropertyList", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetHAPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetHAPropertyListAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetHAPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetHAPropertyListOperationCompleted Is Nothing) Then
                Me.GetHAPropertyListOperationCompleted = AddressOf Me.OnGetHAPropertyListOperationCompleted
            End If
            ' The operation name here must match the method at 90 for InvokeAsync to find its
            ' metadata.
            Me.InvokeAsync("GetHAPropertyList", New Object() {Username, Password, UserID}, Me.GetHAPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHAPropertyListOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no GetHAPropertyListCompleted handler is attached.
            If (Not (Me.GetHAPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHAPropertyListCompleted(Me, New GetHAPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Write counterpart of GetHAPropertyList, sending a DataSet in the ds element. The DataSet
        ''' is written with its schema, and its row states go too when it is serialized as a
        ''' diffgram, so calling AcceptChanges before the call alters what is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveHAPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveHAPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SaveHAPropertyList", New Object() {Username, Password, UserID, ds})
            ' The returned string is passed on as is. This method does not inspect it or throw on
            ' any value it holds.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveHAPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveHAPropertyListAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SaveHAPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Lazy one-time creation of the completion delegate, as for the other operations.
            If (Me.SaveHAPropertyListOperationCompleted Is Nothing) Then
                Me.SaveHAPropertyListOperationCompleted = AddressOf Me.OnSaveHAPropertyListOperationCompleted
            End If
            ' The ds value is placed in the array as one object, so the whole DataSet is
            ' serialized at dispatch time, not when the call completes.
            Me.InvokeAsync("SaveHAPropertyList", New Object() {Username, Password, UserID, ds}, Me.SaveHAPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveHAPropertyListOperationCompleted(ByVal arg As Object)
            ' Without a handler, the outcome of the asynchronous save is discarded.
            If (Not (Me.SaveHAPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveHAPropertyListCompleted(Me, New SaveHAPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Read operation with the same three-value request as GetAllCurrencies. Its reply DataSet
        ''' is cast unchanged to the return type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEmbedCodesIncludeHTML", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEmbedCodesIncludeHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetEmbedCodesIncludeHTML", New Object() {Username, Password, UserID})
            ' Returns Nothing if the reply element is empty.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEmbedCodesIncludeHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetEmbedCodesIncludeHTMLAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetEmbedCodesIncludeHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetEmbedCodesIncludeHTMLOperationCompleted Is Nothing) Then
                Me.GetEmbedCodesIncludeHTMLOperationCompleted = AddressOf Me.OnGetEmbedCodesIncludeHTMLOperationCompleted
            End If
            ' Completion is delivered through the delegate stored in
            ' GetEmbedCodesIncludeHTMLOperationCompleted.
            Me.InvokeAsync("GetEmbedCodesIncludeHTML", New Object() {Username, Password, UserID}, Me.GetEmbedCodesIncludeHTMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEmbedCodesIncludeHTMLOperationCompleted(ByVal arg As Object)
            ' The handler list is tested first, so a reply with no listener causes no work beyond
            ' this check.
            If (Not (Me.GetEmbedCodesIncludeHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEmbedCodesIncludeHTMLCompleted(Me, New GetEmbedCodesIncludeHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Write counterpart of GetEmbedCodesIncludeHTML, with the same four-value request shape as
        ''' the other Save operations that take a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveEmbedCodesIncludeHTML", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveEmbedCodesIncludeHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SaveEmbedCodesIncludeHTML", New Object() {Username, Password, UserID, ds})
            ' CType to String. A missing return element yields Nothing, not an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveEmbedCodesIncludeHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveEmbedCodesIncludeHTMLAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SaveEmbedCodesIncludeHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' First asynchronous use builds the delegate, and later uses reuse it.
            If (Me.SaveEmbedCodesIncludeHTMLOperationCompleted Is Nothing) Then
                Me.SaveEmbedCodesIncludeHTMLOperationCompleted = AddressOf Me.OnSaveEmbedCodesIncludeHTMLOperationCompleted
            End If
            ' Argument order must match the synchronous signature: Username, Password, UserID, ds.
            Me.InvokeAsync("SaveEmbedCodesIncludeHTML", New Object() {Username, Password, UserID, ds}, Me.SaveEmbedCodesIncludeHTMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveEmbedCodesIncludeHTMLOperationCompleted(ByVal arg As Object)
            ' No handler means the reply is dropped.
            If (Not (Me.SaveEmbedCodesIncludeHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveEmbedCodesIncludeHTMLCompleted(Me, New SaveEmbedCodesIncludeHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ShowCancelled is written as "true" or "false". DateFrom and DateTo are written as
        ''' xs:dateTime: a Local date gets the machine's UTC offset appended, a Utc date gets "Z"
        ''' and an Unspecified date gets no offset. The same calendar date can therefore reach the
        ''' service differently depending on each value's Kind.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPLBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPLBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ShowCancelled As Boolean, ByVal DateFrom As Date, ByVal DateTo As Date) As System.Data.DataSet
            ' The six values go in signature order. Swapping DateFrom and DateTo still compiles,
            ' because both are Date, but the range sent is reversed.
            Dim results() As Object = Me.Invoke("GetPLBookings", New Object() {Username, Password, UserID, ShowCancelled, DateFrom, DateTo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPLBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ShowCancelled As Boolean, ByVal DateFrom As Date, ByVal DateTo As Date)
            ' Seven-argument forwarder that supplies a Nothing userState.
            Me.GetPLBookingsAsync(Username, Password, UserID, ShowCancelled, DateFrom, DateTo, Nothing)
        End Sub
        
        Public Overloads Sub GetPLBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ShowCancelled As Boolean, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal userState As Object)
            If (Me.GetPLBookingsOperationCompleted Is Nothing) Then
                Me.GetPLBookingsOperationCompleted = AddressOf Me.OnGetPLBookingsOperationCompleted
            End If
            ' The Date values are boxed here as they are at call time. Changing the caller's
            ' variables afterwards does not alter the request.
            Me.InvokeAsync("GetPLBookings", New Object() {Username, Password, UserID, ShowCancelled, DateFrom, DateTo}, Me.GetPLBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPLBookingsOperationCompleted(ByVal arg As Object)
            ' The handler receives GetPLBookingsCompletedEventArgs built from the raw Results
            ' array.
            If (Not (Me.GetPLBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPLBookingsCompleted(Me, New GetPLBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Write counterpart of GetPLBookings. It sends a DataSet and returns the string reply
        ''' unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePLBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePLBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SavePLBookings", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SavePLBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.SavePLBookingsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SavePLBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SavePLBookingsOperationCompleted Is Nothing) Then
                Me.SavePLBookingsOperationCompleted = AddressOf Me.OnSavePLBookingsOperationCompleted
            End If
            ' Same four-value order as the other DataSet saves.
            Me.InvokeAsync("SavePLBookings", New Object() {Username, Password, UserID, ds}, Me.SavePLBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePLBookingsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a SavePLBookingsCompleted subscriber.
            If (Not (Me.SavePLBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SavePLBookingsCompleted(Me, New SavePLBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here without a UserID argument. Names is sent as a Names element
        ''' holding one string child per array entry, so an empty array gives an empty element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CreateBrilenorRandomBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateBrilenorRandomBookings(ByVal Username As String, ByVal Password As String, ByVal Names() As String) As String
            ' The array literal has three elements, and Names is one of them as a single object.
            ' The string array is not spread into separate arguments.
            Dim results() As Object = Me.Invoke("CreateBrilenorRandomBookings", New Object() {Username, Password, Names})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateBrilenorRandomBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal Names() As String)
            ' Forwards with a Nothing userState.
            Me.CreateBrilenorRandomBookingsAsync(Username, Password, Names, Nothing)
        End Sub
        
        Public Overloads Sub CreateBrilenorRandomBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal Names() As String, ByVal userState As Object)
            If (Me.CreateBrilenorRandomBookingsOperationCompleted Is Nothing) Then
                Me.CreateBrilenorRandomBookingsOperationCompleted = AddressOf Me.OnCreateBrilenorRandomBookingsOperationCompleted
            End If
            ' Names is passed by reference into the argument array and serialized when the request
            ' is written, so the array should not be changed while the call is pending.
            Me.InvokeAsync("CreateBrilenorRandomBookings", New Object() {Username, Password, Names}, Me.CreateBrilenorRandomBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateBrilenorRandomBookingsOperationCompleted(ByVal arg As Object)
            ' Without a handler, the string reply is not delivered anywhere.
            If (Not (Me.CreateBrilenorRandomBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateBrilenorRandomBookingsCompleted(Me, New CreateBrilenorRandomBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The third element is named MCUserID, not UserID. Both are Integer, so an identifier
        ''' meant for another kind of user still compiles and is sent under this element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetTwilioSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTwilioSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetTwilioSettings", New Object() {Username, Password, MCUserID})
            ' The DataSet from the reply, or Nothing if none was returned.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTwilioSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetTwilioSettingsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetTwilioSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetTwilioSettingsOperationCompleted Is Nothing) Then
                Me.GetTwilioSettingsOperationCompleted = AddressOf Me.OnGetTwilioSettingsOperationCompleted
            End If
            ' MCUserID takes the third position, as in the synchronous call.
            Me.InvokeAsync("GetTwilioSettings", New Object() {Username, Password, MCUserID}, Me.GetTwilioSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTwilioSettingsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a GetTwilioSettingsCompleted subscriber.
            If (Not (Me.GetTwilioSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTwilioSettingsCompleted(Me, New GetTwilioSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Write counterpart of GetTwilioSettings. It takes the same MCUserID element name plus a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveTwilioSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveTwilioSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SaveTwilioSettings", New Object() {Username, Password, MCUserID, ds})
            ' The string reply is passed through with no interpretation.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveTwilioSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveTwilioSettingsAsync(Username, Password, MCUserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SaveTwilioSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created once and reused.
            If (Me.SaveTwilioSettingsOperationCompleted Is Nothing) Then
                Me.SaveTwilioSettingsOperationCompleted = AddressOf Me.OnSaveTwilioSettingsOperationCompleted
            End If
            ' Argument order: Username, Password, MCUserID, ds.
            Me.InvokeAsync("SaveTwilioSettings", New Object() {Username, Password, MCUserID, ds}, Me.SaveTwilioSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveTwilioSettingsOperationCompleted(ByVal arg As Object)
            ' Without a handler, the save outcome is lost.
            If (Not (Me.SaveTwilioSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveTwilioSettingsCompleted(Me, New SaveTwilioSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The widest request in this class, with eight values. PropertyID and ContactID are
        ''' Integer, so they cannot be absent: passing Nothing from VB gives 0, and 0 is what the
        ''' service receives. FromDate follows the same Kind-dependent xs:dateTime rules as the
        ''' booking dates.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetVoicemails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVoicemails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FromDate As Date, ByVal ToNumber As String, ByVal FromNumber As String, ByVal PropertyID As Integer, ByVal ContactID As Integer) As System.Data.DataSet
            ' ToNumber and FromNumber are adjacent String parameters. Swapping them compiles, but
            ' the element names then carry the wrong values.
            Dim results() As Object = Me.Invoke("GetVoicemails", New Object() {Username, Password, MCUserID, FromDate, ToNumber, FromNumber, PropertyID, ContactID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetVoicemailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FromDate As Date, ByVal ToNumber As String, ByVal FromNumber As String, ByVal PropertyID As Integer, ByVal ContactID As Integer)
            ' Nine-argument forwarder that adds a Nothing userState.
            Me.GetVoicemailsAsync(Username, Password, MCUserID, FromDate, ToNumber, FromNumber, PropertyID, ContactID, Nothing)
        End Sub
        
        Public Overloads Sub GetVoicemailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FromDate As Date, ByVal ToNumber As String, ByVal FromNumber As String, ByVal PropertyID As Integer, ByVal ContactID As Integer, ByVal userState As Object)
            If (Me.GetVoicemailsOperationCompleted Is Nothing) Then
                Me.GetVoicemailsOperationCompleted = AddressOf Me.OnGetVoicemailsOperationCompleted
            End If
            ' The eight values must match the order at 306 for InvokeAsync to map them onto the
            ' synchronous method's parameters.
            Me.InvokeAsync("GetVoicemails", New Object() {Username, Password, MCUserID, FromDate, ToNumber, FromNumber, PropertyID, ContactID}, Me.GetVoicemailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVoicemailsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a GetVoicemailsCompleted subscriber, so callers using the
            ' asynchronous form must attach one first.
            If (Not (Me.GetVoicemailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVoicemailsCompleted(Me, New GetVoicemailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
