' Sends SOAP requests over HTTP for a set of remote operations by extending a partial proxy class
' built on SoapHttpClientProtocol. Each operation has a blocking function, which packs its
' arguments into an object array, passes them to Invoke and casts element 0 of the reply. Each
' also has Async overloads that send the same array through InvokeAsync and return at once. When
' an async call completes, control flows into a private On…OperationCompleted handler, which wraps
' the framework's InvokeCompletedEventArgs in an operation-specific args object and raises the
' matching Completed event. Every operation shares one lazily created callback delegate across all
' of its async calls, and the operation name strings must match the blocking function names,
' because the framework reads each operation's SOAP metadata from that function.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute sets the SOAPAction header and makes the body a literal, wrapped element
        ''' named after the operation, with one child per parameter. For example,
        ''' DeleteWorksOrder(…, 42, "Leak") sends a DeleteWorksOrder element whose children UserName
        ''' through WoSubject appear in declaration order, and WorksOrderID carries 42.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteWorksOrder", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteWorksOrder(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal WoDueDate As Date, ByVal WorksOrderID As Integer, ByVal WoSubject As String) As String
            ' Invoke finds this function's metadata by the name string and writes the array
            ' entries as elements in the order of the declared parameters, so the array must list
            ' them in that same order. A SOAP fault comes back as a thrown SoapException rather
            ' than as a return value.
            Dim results() As Object = Me.Invoke("DeleteWorksOrder", New Object() {UserName, Password, PropertyID, UserID, StaffID, WoDueDate, WorksOrderID, WoSubject})
            ' A wrapped response holds only the return value, so results(0) is the string reply;
            ' it is Nothing when the service sends no content.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so handlers of DeleteWorksOrderCompleted cannot use
        ''' UserState to tell apart concurrent calls made through this overload.
        ''' </summary>
        Public Overloads Sub DeleteWorksOrderAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal WoDueDate As Date, ByVal WorksOrderID As Integer, ByVal WoSubject As String)
            Me.DeleteWorksOrderAsync(UserName, Password, PropertyID, UserID, StaffID, WoDueDate, WorksOrderID, WoSubject, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued; the outcome, including any error, arrives only
        ''' through DeleteWorksOrderCompleted.
        ''' </summary>
        Public Overloads Sub DeleteWorksOrderAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal WoDueDate As Date, ByVal WorksOrderID As Integer, ByVal WoSubject As String, ByVal userState As Object)
            ' The callback delegate is created on first use and then kept in the field, so every
            ' later async call reuses the same instance.
            If (Me.DeleteWorksOrderOperationCompleted Is Nothing) Then
                Me.DeleteWorksOrderOperationCompleted = AddressOf Me.OnDeleteWorksOrderOperationCompleted
            End If
            ' The argument order must match the array in DeleteWorksOrder, because InvokeAsync
            ' serializes against that function's metadata by name.
            Me.InvokeAsync("DeleteWorksOrder", New Object() {UserName, Password, PropertyID, UserID, StaffID, WoDueDate, WorksOrderID, WoSubject}, Me.DeleteWorksOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this with an InvokeCompletedEventArgs once the reply, a failure or a
        ''' cancellation is known.
        ''' </summary>
        Private Sub OnDeleteWorksOrderOperationCompleted(ByVal arg As Object)
            ' DeleteWorksOrderCompletedEvent is the backing field VB generates for the
            ' DeleteWorksOrderCompleted event; it stays Nothing while no handler is attached, and
            ' then the cast and the allocation are skipped.
            If (Not (Me.DeleteWorksOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so a failed call still raises
                ' the event, and handlers must check Error before they read any result.
                RaiseEvent DeleteWorksOrderCompleted(Me, New DeleteWorksOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Element names come from the parameter names, and XML is case sensitive. Username here,
        ''' unlike UserName in DeleteWorksOrder, is what goes on the wire, so renaming a parameter
        ''' changes the request the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWorksOrders", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorksOrders(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnComplete As Boolean, ByVal WOID As Integer, ByVal OwnerMode As Boolean, ByVal dteStart As Date, ByVal dteEnd As Date) As System.Data.DataSet
            ' The Date values dteStart and dteEnd are written as xsd:dateTime text, so their
            ' DateTimeKind decides whether a time zone offset is included.
            Dim results() As Object = Me.Invoke("GetWorksOrders", New Object() {Username, Password, MCUserID, PropertyID, ReturnComplete, WOID, OwnerMode, dteStart, dteEnd})
            ' The reply is cast straight to DataSet; a reply that does not deserialize to a
            ' DataSet makes this cast throw InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetWorksOrdersAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnComplete As Boolean, ByVal WOID As Integer, ByVal OwnerMode As Boolean, ByVal dteStart As Date, ByVal dteEnd As Date)
            ' Forwards to the overload below with a userState of Nothing.
            Me.GetWorksOrdersAsync(Username, Password, MCUserID, PropertyID, ReturnComplete, WOID, OwnerMode, dteStart, dteEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Works the same way as DeleteWorksOrderAsync: it initializes the shared callback once and
        ''' then sends the nine arguments in the order declared for GetWorksOrders.
        ''' </summary>
        Public Overloads Sub GetWorksOrdersAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnComplete As Boolean, ByVal WOID As Integer, ByVal OwnerMode As Boolean, ByVal dteStart As Date, ByVal dteEnd As Date, ByVal userState As Object)
            If (Me.GetWorksOrdersOperationCompleted Is Nothing) Then
                Me.GetWorksOrdersOperationCompleted = AddressOf Me.OnGetWorksOrdersOperationCompleted
            End If
            ' The name passed here must stay "GetWorksOrders", because the metadata comes from the
            ' synchronous function with that name, not from this Sub.
            Me.InvokeAsync("GetWorksOrders", New Object() {Username, Password, MCUserID, PropertyID, ReturnComplete, WOID, OwnerMode, dteStart, dteEnd}, Me.GetWorksOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWorksOrdersOperationCompleted(ByVal arg As Object)
            ' No handler on GetWorksOrdersCompleted means the completion is dropped silently,
            ' along with any error it carries.
            If (Not (Me.GetWorksOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still holds the raw object array; how a DataSet is exposed to handlers
                ' is up to GetWorksOrdersCompletedEventArgs.
                RaiseEvent GetWorksOrdersCompleted(Me, New GetWorksOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IsNullable false on the array items means no nil marker is written for an item, so each
        ''' sCutBookings entry becomes a plain child element of the CutBookings wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CutBookingsFromScheduler", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CutBookingsFromScheduler(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal StaffID As Integer, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal CutBookings() As sCutBookings) As String
            ' The array travels as one CutBookings element holding one item element per entry; an
            ' empty array yields an empty wrapper. UserID is a String in this operation, so it is
            ' sent as text, not as a number.
            Dim results() As Object = Me.Invoke("CutBookingsFromScheduler", New Object() {Username, Password, UserID, StaffID, CutBookings})
            ' The string reply is the only way a caller of the blocking form learns the server's
            ' outcome, apart from thrown exceptions.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CutBookingsFromSchedulerAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal StaffID As Integer, ByVal CutBookings() As sCutBookings)
            ' Forwards with a userState of Nothing, so completions cannot be matched to calls by
            ' state.
            Me.CutBookingsFromSchedulerAsync(Username, Password, UserID, StaffID, CutBookings, Nothing)
        End Sub
        
        Public Overloads Sub CutBookingsFromSchedulerAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal StaffID As Integer, ByVal CutBookings() As sCutBookings, ByVal userState As Object)
            ' The lazy assignment keeps one SendOrPostCallback for every CutBookingsFromScheduler
            ' async call made on this proxy instance.
            If (Me.CutBookingsFromSchedulerOperationCompleted Is Nothing) Then
                Me.CutBookingsFromSchedulerOperationCompleted = AddressOf Me.OnCutBookingsFromSchedulerOperationCompleted
            End If
            ' The caller's array reference is captured here and serialized later; changing the
            ' array before the request is written may change what is sent.
            Me.InvokeAsync("CutBookingsFromScheduler", New Object() {Username, Password, UserID, StaffID, CutBookings}, Me.CutBookingsFromSchedulerOperationCompleted, userState)
        End Sub
        
        Private Sub OnCutBookingsFromSchedulerOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: the args object is built only when some code has
            ' subscribed to CutBookingsFromSchedulerCompleted.
            If (Not (Me.CutBookingsFromSchedulerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CutBookingsFromSchedulerCompleted(Me, New CutBookingsFromSchedulerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MoveBooking sends both OldPropertyID and NewPropertyID along with the booking's new
        ''' dates, so one request carries the source and the target of the move.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MoveBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MoveBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal OldPropertyID As Integer, ByVal NewPropertyID As Integer, ByVal BookingID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal StaffID As Integer, ByVal CuttingAOABooking As Boolean) As String
            ' Ten values go in declaration order. Swapping two neighbouring Integer entries, such
            ' as OldPropertyID and NewPropertyID, still compiles but sends each value under the
            ' other's element name.
            Dim results() As Object = Me.Invoke("MoveBooking", New Object() {Username, Password, UserID, OldPropertyID, NewPropertyID, BookingID, ArrivalDate, DepartureDate, StaffID, CuttingAOABooking})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MoveBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal OldPropertyID As Integer, ByVal NewPropertyID As Integer, ByVal BookingID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal StaffID As Integer, ByVal CuttingAOABooking As Boolean)
            ' Passes Nothing for userState to the overload below.
            Me.MoveBookingAsync(Username, Password, UserID, OldPropertyID, NewPropertyID, BookingID, ArrivalDate, DepartureDate, StaffID, CuttingAOABooking, Nothing)
        End Sub
        
        Public Overloads Sub MoveBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal OldPropertyID As Integer, ByVal NewPropertyID As Integer, ByVal BookingID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal StaffID As Integer, ByVal CuttingAOABooking As Boolean, ByVal userState As Object)
            ' The shared completion delegate is bound on the first async MoveBooking call and
            ' reused after that.
            If (Me.MoveBookingOperationCompleted Is Nothing) Then
                Me.MoveBookingOperationCompleted = AddressOf Me.OnMoveBookingOperationCompleted
            End If
            ' Uses the same argument order as MoveBooking. CuttingAOABooking is written as the XML
            ' boolean text true or false.
            Me.InvokeAsync("MoveBooking", New Object() {Username, Password, UserID, OldPropertyID, NewPropertyID, BookingID, ArrivalDate, DepartureDate, StaffID, CuttingAOABooking}, Me.MoveBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnMoveBookingOperationCompleted(ByVal arg As Object)
            ' MoveBookingCompletedEvent is Nothing until a handler is added, and then nothing is
            ' raised.
            If (Not (Me.MoveBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the object the caller passed to MoveBookingAsync, returned
                ' unchanged so handlers can match replies to requests.
                RaiseEvent MoveBookingCompleted(Me, New MoveBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet comes first here, unlike the operations above where credentials lead; the
        ''' order only has to match this function's own parameter list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookings(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String) As String
            ' A DataSet serializes with its schema and a diffgram, so row states such as added,
            ' modified and deleted go to the server. Calling AcceptChanges before this call would
            ' clear those states.
            Dim results() As Object = Me.Invoke("SaveBookings", New Object() {DS, PropertyID, MCUserID, OwnerUserID, StaffID, Username, Password})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a userState of Nothing.
        ''' </summary>
        Public Overloads Sub SaveBookingsAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String)
            Me.SaveBookingsAsync(DS, PropertyID, MCUserID, OwnerUserID, StaffID, Username, Password, Nothing)
        End Sub
        
        Public Overloads Sub SaveBookingsAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            ' Creates the SaveBookings completion delegate once per proxy instance.
            If (Me.SaveBookingsOperationCompleted Is Nothing) Then
                Me.SaveBookingsOperationCompleted = AddressOf Me.OnSaveBookingsOperationCompleted
            End If
            ' Sends the same seven values in the same order as SaveBookings, starting with DS.
            Me.InvokeAsync("SaveBookings", New Object() {DS, PropertyID, MCUserID, OwnerUserID, StaffID, Username, Password}, Me.SaveBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBookingsOperationCompleted(ByVal arg As Object)
            ' The check skips the cast and the args allocation when no one listens to
            ' SaveBookingsCompleted.
            If (Not (Me.SaveBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBookingsCompleted(Me, New SaveBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SavePropertyDetailsDS, WEBSaveRates and WEBSaveQuoteOptions take the same six parameters
        ''' in the same order; only the SOAPAction and the wrapper element name tell the server
        ''' which operation to run.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePropertyDetailsDS", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePropertyDetailsDS(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
            Dim results() As Object = Me.Invoke("SavePropertyDetailsDS", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password})
            ' Under VB conversion rules, CType of a Nothing object to Boolean yields False, so an
            ' empty reply reads as False, the same as an explicit false.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SavePropertyDetailsDSAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String)
            ' Forwards to the userState overload with Nothing.
            Me.SavePropertyDetailsDSAsync(DS, PropertyID, MCUserID, OwnerUserID, Username, Password, Nothing)
        End Sub
        
        Public Overloads Sub SavePropertyDetailsDSAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            ' Lazy binding of the shared completion callback for SavePropertyDetailsDS.
            If (Me.SavePropertyDetailsDSOperationCompleted Is Nothing) Then
                Me.SavePropertyDetailsDSOperationCompleted = AddressOf Me.OnSavePropertyDetailsDSOperationCompleted
            End If
            ' The array order DS, PropertyID, MCUserID, OwnerUserID, Username, Password mirrors
            ' SavePropertyDetailsDS.
            Me.InvokeAsync("SavePropertyDetailsDS", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password}, Me.SavePropertyDetailsDSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePropertyDetailsDSOperationCompleted(ByVal arg As Object)
            ' SavePropertyDetailsDSCompletedEvent is Nothing while the event has no subscribers.
            If (Not (Me.SavePropertyDetailsDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome stays inside Results; any error goes through the Error
                ' argument.
                RaiseEvent SavePropertyDetailsDSCompleted(Me, New SavePropertyDetailsDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as the others; the WEBSaveRates action name selects the
        ''' rate-saving operation on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBSaveRates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBSaveRates(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
            ' The DataSet's diffgram carries its row states here as well, so the state of DS at
            ' call time decides what the server sees as changed.
            Dim results() As Object = Me.Invoke("WEBSaveRates", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password})
            ' Returns False both when the server answers false and when results(0) is Nothing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub WEBSaveRatesAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String)
            ' Convenience overload that passes Nothing as userState.
            Me.WEBSaveRatesAsync(DS, PropertyID, MCUserID, OwnerUserID, Username, Password, Nothing)
        End Sub
        
        Public Overloads Sub WEBSaveRatesAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            ' The callback for WEBSaveRates is created once and kept for reuse.
            If (Me.WEBSaveRatesOperationCompleted Is Nothing) Then
                Me.WEBSaveRatesOperationCompleted = AddressOf Me.OnWEBSaveRatesOperationCompleted
            End If
            ' Argument order must match WEBSaveRates, because InvokeAsync reads that function's
            ' metadata by name.
            Me.InvokeAsync("WEBSaveRates", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password}, Me.WEBSaveRatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnWEBSaveRatesOperationCompleted(ByVal arg As Object)
            ' Skips raising when WEBSaveRatesCompleted has no handlers; the outcome of that call
            ' is then lost.
            If (Not (Me.WEBSaveRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBSaveRatesCompleted(Me, New WEBSaveRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A sibling of WEBSaveRates with an identical signature; the action string is all that
        ''' separates the two requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBSaveQuoteOptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBSaveQuoteOptions(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
            ' Six values in declaration order, with the DataSet first.
            Dim results() As Object = Me.Invoke("WEBSaveQuoteOptions", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password})
            ' As in the other Boolean operations, a missing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub WEBSaveQuoteOptionsAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String)
            ' Forwards with a userState of Nothing.
            Me.WEBSaveQuoteOptionsAsync(DS, PropertyID, MCUserID, OwnerUserID, Username, Password, Nothing)
        End Sub
        
        Public Overloads Sub WEBSaveQuoteOptionsAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            ' One completion delegate is shared by every WEBSaveQuoteOptions async call on this
            ' instance.
            If (Me.WEBSaveQuoteOptionsOperationCompleted Is Nothing) Then
                Me.WEBSaveQuoteOptionsOperationCompleted = AddressOf Me.OnWEBSaveQuoteOptionsOperationCompleted
            End If
            ' Sends the array that WEBSaveQuoteOptions would send, without waiting for the reply.
            Me.InvokeAsync("WEBSaveQuoteOptions", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password}, Me.WEBSaveQuoteOptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnWEBSaveQuoteOptionsOperationCompleted(ByVal arg As Object)
            ' Raising happens only when WEBSaveQuoteOptionsCompleted has subscribers.
            If (Not (Me.WEBSaveQuoteOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBSaveQuoteOptionsCompleted(Me, New WEBSaveQuoteOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Some flags are Integer, such as ChargeCleaningFee and PoolHeatWeekly, and others are
        ''' Boolean. With Option Strict Off, a caller passing True to an Integer flag converts
        ''' silently to -1, so -1, not 1, is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBSaveQuoteOption", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBSaveQuoteOption(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ShortStayDailyRateThreshold As Integer, ByVal ShortStayDailyRateFactor As Decimal, ByVal LongStayDailyRateFactor As Decimal, ByVal CleaningFeeDollars As Decimal, ByVal ShortStayCleanThreshold As Integer, ByVal WeeklyPoolHeatDollars As Decimal, ByVal DailyPoolHeatDollars As Decimal, ByVal MinPoolHeatDays As Integer, ByVal RatesIncludePoolHeat As Integer, ByVal ChargeCleaningFee As Integer, ByVal PoolHeatWeekly As Integer, ByVal MinimumNightsStay As Integer, ByVal BalanceDueWeeks As Integer, ByVal Currency As String, ByVal ChargeBookingFee As Integer, ByVal BookingFeeAmount As Decimal, ByVal ChargeBookingFeeOnlyWhenCC As Boolean, ByVal DiscountPercent As Decimal, ByVal DiscountIfOverDays As Integer, ByVal DaysQuotesValidFor As Integer, ByVal AllowQuoteWithinCylavio As Boolean, ByVal PropertyTaxRateLocation As Integer, ByVal ChargeTax1OnRental As Boolean, ByVal ChargeTax2OnRental As Boolean, ByVal ChargeTax3OnRental As Boolean, ByVal ChargeTax1OnPoolHeat As Boolean, ByVal ChargeTax2OnPoolHeat As Boolean, ByVal ChargeTax3OnPoolHeat As Boolean, ByVal ChargeTax1OnCleanFee As Boolean, ByVal ChargeTax2OnCleanFee As Boolean, ByVal ChargeTax3OnCleanFee As Boolean, ByVal ChargeTax1OnBookingFee As Boolean, ByVal ChargeTax2OnBookingFee As Boolean, ByVal ChargeTax3OnBookingFee As Boolean, ByVal EnforceGapDays As Integer, ByVal OnlineBookerAllowGuestToSetLBC As Boolean, ByVal OnlineBookerLBCMaxLength As Integer) As String
            ' All 41 values must appear in declaration order. Many neighbours share a type, such
            ' as the twelve ChargeTaxNOn… Booleans, so a swapped pair compiles and sends each
            ' value under the wrong element.
            Dim results() As Object = Me.Invoke("WEBSaveQuoteOption", New Object() {Username, Password, MCUserID, PropertyID, ShortStayDailyRateThreshold, ShortStayDailyRateFactor, LongStayDailyRateFactor, CleaningFeeDollars, ShortStayCleanThreshold, WeeklyPoolHeatDollars, DailyPoolHeatDollars, MinPoolHeatDays, RatesIncludePoolHeat, ChargeCleaningFee, PoolHeatWeekly, MinimumNightsStay, BalanceDueWeeks, Currency, ChargeBookingFee, BookingFeeAmount, ChargeBookingFeeOnlyWhenCC, DiscountPercent, DiscountIfOverDays, DaysQuotesValidFor, AllowQuoteWithinCylavio, PropertyTaxRateLocation, ChargeTax1OnRental, ChargeTax2OnRental, ChargeTax3OnRental, ChargeTax1OnPoolHeat, ChargeTax2OnPoolHeat, ChargeTax3OnPoolHeat, ChargeTax1OnCleanFee, ChargeTax2OnCleanFee, ChargeTax3OnCleanFee, ChargeTax1OnBookingFee, ChargeTax2OnBookingFee, ChargeTax3OnBookingFee, EnforceGapDays, OnlineBookerAllowGuestToSetLBC, OnlineBookerLBCMaxLength})
            ' The string reply is returned as received; an empty reply gives Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes the same 41 parameters as WEBSaveQuoteOption, in the same order, but returns at
        ''' once.
        ''' </summary>
        Public Overloads Sub WEBSaveQuoteOptionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ShortStayDailyRateThreshold As Integer, ByVal ShortStayDailyRateFactor As Decimal, ByVal LongStayDailyRateFactor As Decimal, ByVal CleaningFeeDollars As Decimal, ByVal ShortStayCleanThreshold As Integer, ByVal WeeklyPoolHeatDollars As Decimal, ByVal DailyPoolHeatDollars As Decimal, ByVal MinPoolHeatDays As Integer, ByVal RatesIncludePoolHeat As Integer, ByVal ChargeCleaningFee As Integer, ByVal PoolHeatWeekly As Integer, ByVal MinimumNightsStay As Integer, ByVal BalanceDueWeeks As Integer, ByVal Currency As String, ByVal ChargeBookingFee As Integer, ByVal BookingFeeAmount As Decimal, ByVal ChargeBookingFeeOnlyWhenCC As Boolean, ByVal DiscountPercent As Decimal, ByVal DiscountIfOverDays As Integer, ByVal DaysQuotesValidFor As Integer, ByVal AllowQuoteWithinCylavio As Boolean, ByVal PropertyTaxRateLocation As Integer, ByVal ChargeTax1OnRental As Boolean, ByVal ChargeTax2OnRental As Boolean, ByVal ChargeTax3OnRental As Boolean, ByVal ChargeTax1OnPoolHeat As Boolean, ByVal ChargeTax2OnPoolHeat As Boolean, ByVal ChargeTax3OnPoolHeat As Boolean, ByVal ChargeTax1OnCleanFee As Boolean, ByVal ChargeTax2OnCleanFee As Boolean, ByVal ChargeTax3OnCleanFee As Boolean, ByVal ChargeTax1OnBookingFee As Boolean, ByVal ChargeTax2OnBookingFee As Boolean, ByVal ChargeTax3OnBookingFee As Boolean, ByVal EnforceGapDays As Integer, ByVal OnlineBookerAllowGuestToSetLBC As Boolean, ByVal OnlineBookerLBCMaxLength As Integer)
            ' Forwards every argument unchanged plus a userState of Nothing to the
            ' WEBSaveQuoteOptionAsync overload that takes userState, so that overload's parameter
            ' order must stay identical.
            Me.WEBSaveQuoteOptionAsync(Username, Password, MCUserID, PropertyID, ShortStayDailyRateThreshold, ShortStayDailyRateFactor, LongStayDailyRateFactor, CleaningFeeDollars, ShortStayCleanThreshold, WeeklyPoolHeatDollars, DailyPoolHeatDollars, MinPoolHeatDays, RatesIncludePoolHeat, ChargeCleaningFee, PoolHeatWeekly, MinimumNightsStay, BalanceDueWeeks, Currency, ChargeBookingFee, BookingFeeAmount, ChargeBookingFeeOnlyWhenCC, DiscountPercent, DiscountIfOverDays, DaysQuotesValidFor, AllowQuoteWithinCylavio, PropertyTaxRateLocation, ChargeTax1OnRental, ChargeTax2OnRental, ChargeTax3OnRental, ChargeTax1OnPoolHeat, ChargeTax2OnPoolHeat, ChargeTax3OnPoolHeat, ChargeTax1OnCleanFee, ChargeTax2OnCleanFee, ChargeTax3OnCleanFee, ChargeTax1OnBookingFee, ChargeTax2OnBookingFee, ChargeTax3OnBookingFee, EnforceGapDays, OnlineBookerAllowGuestToSetLBC, OnlineBookerLBCMaxLength, Nothing)
        End Sub
        
    End Class
    
End Namespace
