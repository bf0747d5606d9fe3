' Wraps a remote SOAP service for tentative bookings, quote-to-booking content, balance-due
' reminders and website settings as ordinary Visual Basic calls on one client class. Each
' operation has a blocking function that packs its arguments into an Object array, sends them
' through Invoke and casts the first result back to String or DataSet. Most operations also have a
' pair of Async overloads that go through InvokeAsync to a private completion callback, which
' turns the framework's completion data into an event specific to that operation. The callback
' delegate for each operation is kept in a field that is filled on first asynchronous use and
' reused after that. Every operation is bound to the same contract namespace with literal, wrapped
' messages, so the parameter names and their order define the XML the server receives.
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
        ''' Completion callback for the GetBookingAOADetails asynchronous call. InvokeAsync hands it
        ''' the state of the finished call, and it republishes that state as the
        ''' GetBookingAOADetailsCompleted event.
        ''' </summary>
        Private Sub OnGetBookingAOADetailsOperationCompleted(ByVal arg As Object)
            ' GetBookingAOADetailsCompletedEvent is the hidden backing field Visual Basic creates
            ' for the event. It is Nothing while no handler is attached, so this test skips
            ' building event arguments that no one would receive.
            If (Not (Me.GetBookingAOADetailsCompletedEvent) Is Nothing) Then
                ' The framework passes an InvokeCompletedEventArgs as the callback's Object
                ' argument. CType throws InvalidCastException for anything else, so this routine
                ' only works as a callback given to InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. When Error is
                ' set or Cancelled is true, a handler has to check those before relying on any
                ' reply value.
                RaiseEvent GetBookingAOADetailsCompleted(Me, New GetBookingAOADetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and both namespaces tie this method to the service contract. With Literal
        ''' use and Wrapped style, the arguments travel as child elements of a
        ''' ClearTentitiveBookings wrapper element and are named after the parameters, so renaming
        ''' AdminUsername or AdminPassword changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/ClearTentitiveBookings", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClearTentitiveBookings(ByVal AdminUsername As String, ByVal AdminPassword As String) As String
            ' Invoke blocks the calling thread until the reply arrives. It looks up this method's
            ' SOAP metadata by the name string, so that string must match the function name
            ' exactly. A SOAP fault from the server surfaces here as a SoapException, not as a
            ' returned string.
            Dim results() As Object = Me.Invoke("ClearTentitiveBookings", New Object() {AdminUsername, AdminPassword})
            ' Element 0 of the results array holds the deserialized return value. The array has no
            ' further entries because this operation has no ByRef parameters.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. The completion event then cannot
        ''' tell this call apart from another ClearTentitiveBookings call still running on the same
        ''' instance.
        ''' </summary>
        Public Overloads Sub ClearTentitiveBookingsAsync(ByVal AdminUsername As String, ByVal AdminPassword As String)
            Me.ClearTentitiveBookingsAsync(AdminUsername, AdminPassword, Nothing)
        End Sub
        
        Public Overloads Sub ClearTentitiveBookingsAsync(ByVal AdminUsername As String, ByVal AdminPassword As String, ByVal userState As Object)
            ' The delegate is created once per client instance and then reused for every later
            ' call, so all ClearTentitiveBookings completions go through the same callback.
            If (Me.ClearTentitiveBookingsOperationCompleted Is Nothing) Then
                Me.ClearTentitiveBookingsOperationCompleted = AddressOf Me.OnClearTentitiveBookingsOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the callback is posted through
            ' the synchronization context captured at this point, so in a Windows Forms or WPF app
            ' the completed event is raised on the thread that started the call. userState is also
            ' the key that CancelAsync uses to identify this call.
            Me.InvokeAsync("ClearTentitiveBookings", New Object() {AdminUsername, AdminPassword}, Me.ClearTentitiveBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnClearTentitiveBookingsOperationCompleted(ByVal arg As Object)
            ' This is the same republishing step as the other callbacks, here for
            ' ClearTentitiveBookings. The reply string reaches the caller inside the event
            ' arguments, not as a return value.
            If (Not (Me.ClearTentitiveBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ClearTentitiveBookingsCompleted(Me, New ClearTentitiveBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ConfirmTentativeBooking takes the caller's own credentials plus three integer
        ''' identifiers. In the wire message they appear in parameter order: Username, Password,
        ''' UserID, PropertyID, BookingID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/ConfirmTentativeBooking", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConfirmTentativeBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
            ' Invoke maps the array to the serialized parameter elements by position, so it must
            ' list the arguments in the function's parameter order. For example,
            ' ConfirmTentativeBooking(u, p, 3, 40, 500) sends UserID 3, PropertyID 40 and
            ' BookingID 500.
            Dim results() As Object = Me.Invoke("ConfirmTentativeBooking", New Object() {Username, Password, UserID, PropertyID, BookingID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ConfirmTentativeBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Forwards with a Nothing user state to the full overload, which owns the delegate
            ' setup.
            Me.ConfirmTentativeBookingAsync(Username, Password, UserID, PropertyID, BookingID, Nothing)
        End Sub
        
        Public Overloads Sub ConfirmTentativeBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' Lazy setup of the confirm callback. The field keeps the delegate for the lifetime of
            ' the client object.
            If (Me.ConfirmTentativeBookingOperationCompleted Is Nothing) Then
                Me.ConfirmTentativeBookingOperationCompleted = AddressOf Me.OnConfirmTentativeBookingOperationCompleted
            End If
            ' This argument array must stay in the same order as the one in
            ' ConfirmTentativeBooking, because both forms call the same remote operation.
            Me.InvokeAsync("ConfirmTentativeBooking", New Object() {Username, Password, UserID, PropertyID, BookingID}, Me.ConfirmTentativeBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnConfirmTentativeBookingOperationCompleted(ByVal arg As Object)
            ' As in every callback here, nothing happens when no ConfirmTentativeBookingCompleted
            ' handler is attached. A handler added after the call finishes never sees that result.
            If (Not (Me.ConfirmTentativeBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConfirmTentativeBookingCompleted(Me, New ConfirmTentativeBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ConvertToTentativeBooking, ExpireTentativeBooking and ConfirmTentativeBooking share the
        ''' same five parameters in the same order. Only the operation name string and the action
        ''' URI decide which remote operation runs, so a copied call with the wrong name string
        ''' would still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/ConvertToTentativeBooking", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertToTentativeBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
            ' Blocking convert request. The reply String is returned unchanged, and this class
            ' does not interpret its content.
            Dim results() As Object = Me.Invoke("ConvertToTentativeBooking", New Object() {Username, Password, UserID, PropertyID, BookingID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ConvertToTentativeBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Passes Nothing as userState, so a completion handler cannot match the result to a
            ' particular request.
            Me.ConvertToTentativeBookingAsync(Username, Password, UserID, PropertyID, BookingID, Nothing)
        End Sub
        
        Public Overloads Sub ConvertToTentativeBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.ConvertToTentativeBookingOperationCompleted Is Nothing) Then
                Me.ConvertToTentativeBookingOperationCompleted = AddressOf Me.OnConvertToTentativeBookingOperationCompleted
            End If
            ' The callback passed here is the field set just above, not a new delegate for each
            ' call.
            Me.InvokeAsync("ConvertToTentativeBooking", New Object() {Username, Password, UserID, PropertyID, BookingID}, Me.ConvertToTentativeBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertToTentativeBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertToTentativeBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments type belongs to this operation alone, so handlers attached
                ' to other operations' events never receive this reply.
                RaiseEvent ConvertToTentativeBookingCompleted(Me, New ConvertToTentativeBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Expire uses the same contract namespace and binding options as every operation in this
        ''' class. Only the action URI and the wrapper element name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/ExpireTentativeBooking", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExpireTentativeBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
            ' Blocking expire request. An HTTP or SOAP failure propagates as an exception, and no
            ' string is returned in that case.
            Dim results() As Object = Me.Invoke("ExpireTentativeBooking", New Object() {Username, Password, UserID, PropertyID, BookingID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ExpireTentativeBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            Me.ExpireTentativeBookingAsync(Username, Password, UserID, PropertyID, BookingID, Nothing)
        End Sub
        
        Public Overloads Sub ExpireTentativeBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' Because of the Nothing test, the delegate is assigned once, and repeated
            ' asynchronous expire calls reuse it.
            If (Me.ExpireTentativeBookingOperationCompleted Is Nothing) Then
                Me.ExpireTentativeBookingOperationCompleted = AddressOf Me.OnExpireTentativeBookingOperationCompleted
            End If
            ' Each call builds its own argument array, so the integer and string values taken here
            ' are not affected by later changes to the caller's variables.
            Me.InvokeAsync("ExpireTentativeBooking", New Object() {Username, Password, UserID, PropertyID, BookingID}, Me.ExpireTentativeBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnExpireTentativeBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExpireTentativeBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised from the callback only when at least one handler is attached at the
                ' moment the reply is processed.
                RaiseEvent ExpireTentativeBookingCompleted(Me, New ExpireTentativeBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdateTentativeBookingExpiryDate has no PropertyID. Its five arguments are Username,
        ''' Password, UserID, BookingID and ExpiryDate, so the argument list of the Confirm, Convert
        ''' or Expire calls cannot simply be reused for it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/UpdateTentativeBookingExpiryDate", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTentativeBookingExpiryDate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ExpiryDate As Date) As String
            ' ExpiryDate is serialized as an XML dateTime. Whether a time-zone offset is written
            ' depends on the value's DateTime.Kind, so a Local value and an Unspecified value with
            ' the same clock time can reach the server differently.
            Dim results() As Object = Me.Invoke("UpdateTentativeBookingExpiryDate", New Object() {Username, Password, UserID, BookingID, ExpiryDate})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateTentativeBookingExpiryDateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ExpiryDate As Date)
            Me.UpdateTentativeBookingExpiryDateAsync(Username, Password, UserID, BookingID, ExpiryDate, Nothing)
        End Sub
        
        Public Overloads Sub UpdateTentativeBookingExpiryDateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ExpiryDate As Date, ByVal userState As Object)
            If (Me.UpdateTentativeBookingExpiryDateOperationCompleted Is Nothing) Then
                Me.UpdateTentativeBookingExpiryDateOperationCompleted = AddressOf Me.OnUpdateTentativeBookingExpiryDateOperationCompleted
            End If
            ' Same argument order as the blocking form, with ExpiryDate last and userState kept
            ' out of the message.
            Me.InvokeAsync("UpdateTentativeBookingExpiryDate", New Object() {Username, Password, UserID, BookingID, ExpiryDate}, Me.UpdateTentativeBookingExpiryDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTentativeBookingExpiryDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateTentativeBookingExpiryDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The update reply string is delivered inside the event arguments together with
                ' any error or cancellation flag.
                RaiseEvent UpdateTentativeBookingExpiryDateCompleted(Me, New UpdateTentativeBookingExpiryDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetQuoteToBookingCode is the one operation here sent without a username or password,
        ''' only two identifiers. Its order is BookingID before PropertyID, the reverse of the other
        ''' booking calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/GetQuoteToBookingCode", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuoteToBookingCode(ByVal BookingID As Integer, ByVal PropertyID As Integer) As String
            ' For example, GetQuoteToBookingCode(812, 19) sends BookingID 812 and PropertyID 19.
            ' Passing the values in the order the other calls use would silently swap them,
            ' because both are Integer.
            Dim results() As Object = Me.Invoke("GetQuoteToBookingCode", New Object() {BookingID, PropertyID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetQuoteToBookingCodeAsync(ByVal BookingID As Integer, ByVal PropertyID As Integer)
            Me.GetQuoteToBookingCodeAsync(BookingID, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetQuoteToBookingCodeAsync(ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The delegate is prepared once and reused by every later asynchronous request for
            ' this operation.
            If (Me.GetQuoteToBookingCodeOperationCompleted Is Nothing) Then
                Me.GetQuoteToBookingCodeOperationCompleted = AddressOf Me.OnGetQuoteToBookingCodeOperationCompleted
            End If
            ' The array order here must match the blocking form: BookingID first, then PropertyID.
            Me.InvokeAsync("GetQuoteToBookingCode", New Object() {BookingID, PropertyID}, Me.GetQuoteToBookingCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQuoteToBookingCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQuoteToBookingCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQuoteToBookingCodeCompleted(Me, New GetQuoteToBookingCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetQuoteToBookingHTML returns a DataSet instead of a string. The serializer rebuilds it
        ''' from the schema and data carried in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/GetQuoteToBookingHTML", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuoteToBookingHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetQuoteToBookingHTML", New Object() {Username, Password, UserID})
            ' CType succeeds only when the deserialized result is a DataSet. The tables and
            ' columns inside it are set by the server, not by this class.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetQuoteToBookingHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetQuoteToBookingHTMLAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetQuoteToBookingHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetQuoteToBookingHTMLOperationCompleted Is Nothing) Then
                Me.GetQuoteToBookingHTMLOperationCompleted = AddressOf Me.OnGetQuoteToBookingHTMLOperationCompleted
            End If
            ' The DataSet reply reaches the caller only through the completed event's arguments.
            Me.InvokeAsync("GetQuoteToBookingHTML", New Object() {Username, Password, UserID}, Me.GetQuoteToBookingHTMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQuoteToBookingHTMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQuoteToBookingHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQuoteToBookingHTMLCompleted(Me, New GetQuoteToBookingHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SaveQuoteToBookingHTML takes a DataSet as its last argument. The whole DataSet, schema
        ''' included, is serialized into the request body, so a large set makes a correspondingly
        ''' large message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SaveQuoteToBookingHTML", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuoteToBookingHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet goes fourth in the array, after the credentials and UserID, matching the
            ' parameter order.
            Dim results() As Object = Me.Invoke("SaveQuoteToBookingHTML", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveQuoteToBookingHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveQuoteToBookingHTMLAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SaveQuoteToBookingHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveQuoteToBookingHTMLOperationCompleted Is Nothing) Then
                Me.SaveQuoteToBookingHTMLOperationCompleted = AddressOf Me.OnSaveQuoteToBookingHTMLOperationCompleted
            End If
            ' The ds reference is placed in the array and serialized only when the request is
            ' sent. Changing the DataSet before the asynchronous send begins can therefore change
            ' what is transmitted.
            Me.InvokeAsync("SaveQuoteToBookingHTML", New Object() {Username, Password, UserID, ds}, Me.SaveQuoteToBookingHTMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveQuoteToBookingHTMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveQuoteToBookingHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The save reply string arrives through the event, not as a return value.
                RaiseEvent SaveQuoteToBookingHTMLCompleted(Me, New SaveQuoteToBookingHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SendBalanceDueReminder, the singular form, carries one set of credentials and identifies
        ''' the booking by both PropertyID and BookingID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SendBalanceDueReminder", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendBalanceDueReminder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
            ' Blocking request whose String reply is returned as is. The calling thread waits for
            ' the full round trip.
            Dim results() As Object = Me.Invoke("SendBalanceDueReminder", New Object() {Username, Password, UserID, PropertyID, BookingID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendBalanceDueReminderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            Me.SendBalanceDueReminderAsync(Username, Password, UserID, PropertyID, BookingID, Nothing)
        End Sub
        
        Public Overloads Sub SendBalanceDueReminderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.SendBalanceDueReminderOperationCompleted Is Nothing) Then
                Me.SendBalanceDueReminderOperationCompleted = AddressOf Me.OnSendBalanceDueReminderOperationCompleted
            End If
            ' Same five-element order as the blocking form: credentials, UserID, PropertyID,
            ' BookingID.
            Me.InvokeAsync("SendBalanceDueReminder", New Object() {Username, Password, UserID, PropertyID, BookingID}, Me.SendBalanceDueReminderOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendBalanceDueReminderOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendBalanceDueReminderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendBalanceDueReminderCompleted(Me, New SendBalanceDueReminderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SendBalanceDueReminders takes two credential pairs, AdminUsername and AdminPassword
        ''' first, then Username and Password, followed by UserID and BookingID. Unlike the singular
        ''' form, it has no PropertyID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SendBalanceDueReminders", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendBalanceDueReminders(ByVal AdminUsername As String, ByVal AdminPassword As String, ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As String
            ' Six positional arguments. All four credential values are strings, so swapping the
            ' two pairs in this array would still compile; the order must be kept in step with the
            ' parameter list.
            Dim results() As Object = Me.Invoke("SendBalanceDueReminders", New Object() {AdminUsername, AdminPassword, Username, Password, UserID, BookingID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendBalanceDueRemindersAsync(ByVal AdminUsername As String, ByVal AdminPassword As String, ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer)
            Me.SendBalanceDueRemindersAsync(AdminUsername, AdminPassword, Username, Password, UserID, BookingID, Nothing)
        End Sub
        
        Public Overloads Sub SendBalanceDueRemindersAsync(ByVal AdminUsername As String, ByVal AdminPassword As String, ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.SendBalanceDueRemindersOperationCompleted Is Nothing) Then
                Me.SendBalanceDueRemindersOperationCompleted = AddressOf Me.OnSendBalanceDueRemindersOperationCompleted
            End If
            ' The admin pair comes before the user pair here too, keeping the asynchronous message
            ' identical to the blocking one.
            Me.InvokeAsync("SendBalanceDueReminders", New Object() {AdminUsername, AdminPassword, Username, Password, UserID, BookingID}, Me.SendBalanceDueRemindersOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendBalanceDueRemindersOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendBalanceDueRemindersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry the reminders reply string, or the error if the call
                ' failed.
                RaiseEvent SendBalanceDueRemindersCompleted(Me, New SendBalanceDueRemindersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for the user given by UserID, with Username and Password sent
        ''' alongside.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/GetBalanceDueEmailSettings", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalanceDueEmailSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetBalanceDueEmailSettings", New Object() {Username, Password, UserID})
            ' The cast to DataSet mirrors the declared return type. A reply of any other type
            ' makes CType throw.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetBalanceDueEmailSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetBalanceDueEmailSettingsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetBalanceDueEmailSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetBalanceDueEmailSettingsOperationCompleted Is Nothing) Then
                Me.GetBalanceDueEmailSettingsOperationCompleted = AddressOf Me.OnGetBalanceDueEmailSettingsOperationCompleted
            End If
            Me.InvokeAsync("GetBalanceDueEmailSettings", New Object() {Username, Password, UserID}, Me.GetBalanceDueEmailSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBalanceDueEmailSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBalanceDueEmailSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBalanceDueEmailSettingsCompleted(Me, New GetBalanceDueEmailSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save counterpart to the settings read above, taking a DataSet. The DataSet passed in is
        ''' serialized as part of the request message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SaveBalanceDueEmailSettings", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBalanceDueEmailSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Four arguments in parameter order, with ds last.
            Dim results() As Object = Me.Invoke("SaveBalanceDueEmailSettings", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveBalanceDueEmailSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveBalanceDueEmailSettingsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SaveBalanceDueEmailSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveBalanceDueEmailSettingsOperationCompleted Is Nothing) Then
                Me.SaveBalanceDueEmailSettingsOperationCompleted = AddressOf Me.OnSaveBalanceDueEmailSettingsOperationCompleted
            End If
            ' The asynchronous form sends the same four arguments in the same order, with
            ' userState kept out of the message.
            Me.InvokeAsync("SaveBalanceDueEmailSettings", New Object() {Username, Password, UserID, ds}, Me.SaveBalanceDueEmailSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBalanceDueEmailSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBalanceDueEmailSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the save reply through the operation-specific event arguments.
                RaiseEvent SaveBalanceDueEmailSettingsCompleted(Me, New SaveBalanceDueEmailSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CopyWebsiteSettings names a source user and a destination user and takes three Boolean
        ''' switches. For example, CopyWebsiteSettings(u, p, 5, 9, True, False, True) sends
        ''' SourceUserID 5, DestinationUserID 9 and the flags True, False, True in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/CopyWebsiteSettings", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CopyWebsiteSettings(ByVal Username As String, ByVal Password As String, ByVal SourceUserID As Integer, ByVal DestinationUserID As Integer, ByVal CopySiteSettings As Boolean, ByVal CopyWebTemplate As Boolean, ByVal CopyCustomPages As Boolean) As String
            ' Seven arguments, with source before destination. Because both IDs are Integer,
            ' swapping them here would send each ID under the other's element name without any
            ' compile error.
            Dim results() As Object = Me.Invoke("CopyWebsiteSettings", New Object() {Username, Password, SourceUserID, DestinationUserID, CopySiteSettings, CopyWebTemplate, CopyCustomPages})
            ' The reply String is returned as is. The call blocks until the server answers or the
            ' request exceeds the proxy's Timeout setting.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
