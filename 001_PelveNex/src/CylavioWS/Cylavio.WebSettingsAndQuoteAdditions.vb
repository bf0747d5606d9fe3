' Client-side proxy calls to a SOAP web service for reading and saving web settings and for
' looking up and saving quote additions and property tax rates. Each operation comes as three
' pieces: a blocking function that calls Invoke and casts the first result, a pair of Async
' overloads that start InvokeAsync with a completion delegate, and a private handler that turns
' the raw InvokeCompletedEventArgs into a typed Completed event. The shared state is a set of
' per-operation completion delegate fields, each created on first use and then reused, plus the
' backing fields of the Completed events. Subscribe to an operation's Completed event before its
' async call can finish, because the handler raises the event only if it has a subscriber at that
' moment.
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
        ''' Completion handler for the SaveWebSEO asynchronous call, reached through InvokeAsync
        ''' once the response, fault or cancellation is known. It follows the same shape as every
        ''' other handler below.
        ''' </summary>
        Private Sub OnSaveWebSEOOperationCompleted(ByVal arg As Object)
            ' SaveWebSEOCompletedEvent is the hidden delegate field that VB creates for the
            ' SaveWebSEOCompleted event. Testing it for Nothing skips the cast and the args
            ' allocation when nobody is listening, so the result of that call is simply dropped.
            If (Not (Me.SaveWebSEOCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs boxed as
                ' Object, so this cast is the only unpacking needed.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A SOAP fault or
                ' transport failure therefore shows up in the Error property of the event args
                ' instead of being thrown, which differs from the blocking SaveWebSEO path.
                RaiseEvent SaveWebSEOCompleted(Me, New SaveWebSEOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute binds this function to the service's SOAPAction. It sends the parameters
        ''' as literal XML wrapped in one element named after the operation, in the given request
        ''' namespace, and reads the response from the same namespace. Renaming the function does
        ''' not change the wire name, because Invoke is passed the operation name explicitly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebGeneralSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebGeneralSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Invoke blocks until the HTTP response arrives and throws on a SOAP fault or a
            ' network error. The object array must list the arguments in the web method's
            ' parameter order, because the serializer maps them by position onto the request
            ' elements.
            Dim results() As Object = Me.Invoke("GetWebGeneralSettings", New Object() {Username, Password, MCUserID})
            ' Element 0 of the results array holds the return value. A missing or empty result
            ' element gives Nothing here, not an exception, so callers should check the DataSet
            ' before using it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This convenience overload passes Nothing as the user state. A caller that needs to tell
        ''' overlapping calls apart or cancel one should use the overload that takes a userState.
        ''' </summary>
        Public Overloads Sub GetWebGeneralSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' This just forwards to the full overload, so the delegate setup and the InvokeAsync
            ' call exist in one place only.
            Me.GetWebGeneralSettingsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking. The result arrives later through
        ''' GetWebGeneralSettingsCompleted, raised from OnGetWebGeneralSettingsOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetWebGeneralSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in a field. Later calls reuse
            ' the same delegate instance instead of allocating a new one each time.
            If (Me.GetWebGeneralSettingsOperationCompleted Is Nothing) Then
                Me.GetWebGeneralSettingsOperationCompleted = AddressOf Me.OnGetWebGeneralSettingsOperationCompleted
            End If
            ' userState travels with the request, comes back in the completion args, and is the
            ' key that CancelAsync uses to find this call. The argument array must match the
            ' synchronous version's order exactly.
            Me.InvokeAsync("GetWebGeneralSettings", New Object() {Username, Password, MCUserID}, Me.GetWebGeneralSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw completion of GetWebGeneralSettings into the typed
        ''' GetWebGeneralSettingsCompletedEventArgs. That args type is given the whole Results
        ''' array, not just the DataSet.
        ''' </summary>
        Private Sub OnGetWebGeneralSettingsOperationCompleted(ByVal arg As Object)
            ' The handler returns silently when no handler is attached. A result that completes
            ' before anyone subscribes is lost.
            If (Not (Me.GetWebGeneralSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWebGeneralSettingsCompleted(Me, New GetWebGeneralSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding pattern as the getter above, but this operation sends a DataSet up to the
        ''' service and receives a String back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebGeneralSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebGeneralSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet goes fourth in the array, after the three credential and user values,
            ' matching the parameter list. The serializer writes the whole DataSet into the
            ' request body.
            Dim results() As Object = Me.Invoke("SaveWebGeneralSettings", New Object() {Username, Password, MCUserID, ds})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, like the other short Async overloads.
        ''' </summary>
        Public Overloads Sub SaveWebGeneralSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveWebGeneralSettingsAsync(Username, Password, MCUserID, ds, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy creation of the delegate makes the first call allocate it. Every later
        ''' SaveWebGeneralSettings async call shares the same callback.
        ''' </summary>
        Public Overloads Sub SaveWebGeneralSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveWebGeneralSettingsOperationCompleted Is Nothing) Then
                Me.SaveWebGeneralSettingsOperationCompleted = AddressOf Me.OnSaveWebGeneralSettingsOperationCompleted
            End If
            ' The same four values as the blocking save are sent, with the completion routed to
            ' OnSaveWebGeneralSettingsOperationCompleted.
            Me.InvokeAsync("SaveWebGeneralSettings", New Object() {Username, Password, MCUserID, ds}, Me.SaveWebGeneralSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler checks for a subscriber before it builds the args, so an unsubscribed save
        ''' finishes silently, including any error it carried.
        ''' </summary>
        Private Sub OnSaveWebGeneralSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveWebGeneralSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWebGeneralSettingsCompleted(Me, New SaveWebGeneralSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors GetWebGeneralSettings with the same three inputs and a DataSet result; only the
        ''' operation name and action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebAdvancedSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebAdvancedSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Three arguments, in the order Username, Password, MCUserID. Changing this order
            ' sends the values into the wrong request elements without any compile error.
            Dim results() As Object = Me.Invoke("GetWebAdvancedSettings", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Short overload with no user state.
        ''' </summary>
        Public Overloads Sub GetWebAdvancedSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.GetWebAdvancedSettingsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the GetWebAdvancedSettings completion delegate once, then queues the call.
        ''' </summary>
        Public Overloads Sub GetWebAdvancedSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetWebAdvancedSettingsOperationCompleted Is Nothing) Then
                Me.GetWebAdvancedSettingsOperationCompleted = AddressOf Me.OnGetWebAdvancedSettingsOperationCompleted
            End If
            Me.InvokeAsync("GetWebAdvancedSettings", New Object() {Username, Password, MCUserID}, Me.GetWebAdvancedSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetWebAdvancedSettingsCompleted with the forwarded completion data, but only when
        ''' that event has a handler.
        ''' </summary>
        Private Sub OnGetWebAdvancedSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWebAdvancedSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWebAdvancedSettingsCompleted(Me, New GetWebAdvancedSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An operation that takes no parameters; the wrapped request element is sent with no
        ''' children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/TwilioTest", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TwilioTest() As StrucTwilio
            ' New Object(-1) {} creates an array with upper bound -1, which means zero elements,
            ' matching the empty parameter list. Passing Nothing instead would not be the same
            ' thing as an empty array.
            Dim results() As Object = Me.Invoke("TwilioTest", New Object(-1) {})
            Return CType(results(0),StrucTwilio)
        End Function
        
        ''' <summary>
        ''' Starts TwilioTest without blocking and with no user state.
        ''' </summary>
        Public Overloads Sub TwilioTestAsync()
            Me.TwilioTestAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other operations, keyed to the
        ''' TwilioTestOperationCompleted field.
        ''' </summary>
        Public Overloads Sub TwilioTestAsync(ByVal userState As Object)
            If (Me.TwilioTestOperationCompleted Is Nothing) Then
                Me.TwilioTestOperationCompleted = AddressOf Me.OnTwilioTestOperationCompleted
            End If
            ' The same empty argument array as the blocking call, so the synchronous and
            ' asynchronous requests are identical on the wire.
            Me.InvokeAsync("TwilioTest", New Object(-1) {}, Me.TwilioTestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Maps the completion to TwilioTestCompletedEventArgs. The cast to the StrucTwilio result
        ''' type is left to that args type.
        ''' </summary>
        Private Sub OnTwilioTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.TwilioTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TwilioTestCompleted(Me, New TwilioTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart of SaveWebGeneralSettings for the advanced settings DataSet, also returning
        ''' a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebAdvancedSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebAdvancedSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The argument layout is identical to SaveWebGeneralSettings: credentials, MCUserID,
            ' then the DataSet.
            Dim results() As Object = Me.Invoke("SaveWebAdvancedSettings", New Object() {Username, Password, MCUserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveWebAdvancedSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveWebAdvancedSettingsAsync(Username, Password, MCUserID, ds, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload builds the SaveWebAdvancedSettings completion delegate once, then starts
        ''' the call with the caller's userState.
        ''' </summary>
        Public Overloads Sub SaveWebAdvancedSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveWebAdvancedSettingsOperationCompleted Is Nothing) Then
                Me.SaveWebAdvancedSettingsOperationCompleted = AddressOf Me.OnSaveWebAdvancedSettingsOperationCompleted
            End If
            Me.InvokeAsync("SaveWebAdvancedSettings", New Object() {Username, Password, MCUserID, ds}, Me.SaveWebAdvancedSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveWebAdvancedSettingsCompleted only when it has a subscriber; otherwise the
        ''' outcome is discarded.
        ''' </summary>
        Private Sub OnSaveWebAdvancedSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveWebAdvancedSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWebAdvancedSettingsCompleted(Me, New SaveWebAdvancedSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Besides the usual credentials and MCUserID, this operation takes a second integer id,
        ''' OwnerUserID, and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerPMVersion", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerPMVersion(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer) As String
            ' Four arguments. OwnerUserID goes after MCUserID, so swapping the two integers still
            ' compiles but queries a different user.
            Dim results() As Object = Me.Invoke("GetOwnerPMVersion", New Object() {Username, Password, MCUserID, OwnerUserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetOwnerPMVersionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer)
            Me.GetOwnerPMVersionAsync(Username, Password, MCUserID, OwnerUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues GetOwnerPMVersion with all four values and the optional userState.
        ''' </summary>
        Public Overloads Sub GetOwnerPMVersionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal userState As Object)
            If (Me.GetOwnerPMVersionOperationCompleted Is Nothing) Then
                Me.GetOwnerPMVersionOperationCompleted = AddressOf Me.OnGetOwnerPMVersionOperationCompleted
            End If
            Me.InvokeAsync("GetOwnerPMVersion", New Object() {Username, Password, MCUserID, OwnerUserID}, Me.GetOwnerPMVersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the GetOwnerPMVersion completion to its typed event when a handler is attached.
        ''' </summary>
        Private Sub OnGetOwnerPMVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOwnerPMVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwnerPMVersionCompleted(Me, New GetOwnerPMVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a DataSet for a single QA_ID under the given credentials and MCUserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQuoteAdditions_Property", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuoteAdditions_Property(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer) As System.Data.DataSet
            ' QA_ID is the fourth and last element, after the three credential and user values.
            Dim results() As Object = Me.Invoke("GetQuoteAdditions_Property", New Object() {Username, Password, MCUserID, QA_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetQuoteAdditions_PropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer)
            Me.GetQuoteAdditions_PropertyAsync(Username, Password, MCUserID, QA_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created lazily, then the same four values as the blocking
        ''' call are queued.
        ''' </summary>
        Public Overloads Sub GetQuoteAdditions_PropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer, ByVal userState As Object)
            If (Me.GetQuoteAdditions_PropertyOperationCompleted Is Nothing) Then
                Me.GetQuoteAdditions_PropertyOperationCompleted = AddressOf Me.OnGetQuoteAdditions_PropertyOperationCompleted
            End If
            Me.InvokeAsync("GetQuoteAdditions_Property", New Object() {Username, Password, MCUserID, QA_ID}, Me.GetQuoteAdditions_PropertyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in GetQuoteAdditions_PropertyCompletedEventArgs, passing the full
        ''' Results array through.
        ''' </summary>
        Private Sub OnGetQuoteAdditions_PropertyOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQuoteAdditions_PropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQuoteAdditions_PropertyCompleted(Me, New GetQuoteAdditions_PropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No username or password is sent here; the request carries only MCUserID, PropertyID, the
        ''' two dates and the rate.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOptionalQuoteAdditionsForOnlineBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOptionalQuoteAdditionsForOnlineBooking(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal NetRentalRate As Decimal) As strucGetOptionalQuoteAdditions
            ' Five arguments, indexes 0 to 4 in declaration order. Date values are serialized as
            ' XML dateTime and the Decimal as an XML decimal. Swapping ArrivalDate and
            ' DepartureDate compiles but reverses the stay.
            Dim results() As Object = Me.Invoke("GetOptionalQuoteAdditionsForOnlineBooking", New Object() {MCUserID, PropertyID, ArrivalDate, DepartureDate, NetRentalRate})
            Return CType(results(0),strucGetOptionalQuoteAdditions)
        End Function
        
        Public Overloads Sub GetOptionalQuoteAdditionsForOnlineBookingAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal NetRentalRate As Decimal)
            Me.GetOptionalQuoteAdditionsForOnlineBookingAsync(MCUserID, PropertyID, ArrivalDate, DepartureDate, NetRentalRate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the online-booking lookup asynchronously. Its delegate field is separate from
        ''' GetOptionalQuoteAdditions, so the two operations complete through different handlers.
        ''' </summary>
        Public Overloads Sub GetOptionalQuoteAdditionsForOnlineBookingAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal NetRentalRate As Decimal, ByVal userState As Object)
            If (Me.GetOptionalQuoteAdditionsForOnlineBookingOperationCompleted Is Nothing) Then
                Me.GetOptionalQuoteAdditionsForOnlineBookingOperationCompleted = AddressOf Me.OnGetOptionalQuoteAdditionsForOnlineBookingOperationCompleted
            End If
            Me.InvokeAsync("GetOptionalQuoteAdditionsForOnlineBooking", New Object() {MCUserID, PropertyID, ArrivalDate, DepartureDate, NetRentalRate}, Me.GetOptionalQuoteAdditionsForOnlineBookingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetOptionalQuoteAdditionsForOnlineBookingCompleted. The result type it carries is
        ''' the same one GetOptionalQuoteAdditions returns, but the event is separate.
        ''' </summary>
        Private Sub OnGetOptionalQuoteAdditionsForOnlineBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOptionalQuoteAdditionsForOnlineBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOptionalQuoteAdditionsForOnlineBookingCompleted(Me, New GetOptionalQuoteAdditionsForOnlineBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a day count and a discount code as well as the property and rate, and sends no
        ''' credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMandatoryQuoteAdditions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMandatoryQuoteAdditions(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal NumDays As Integer, ByVal DiscountCode As String, ByVal RentalRate As Decimal) As strucGetMandatoryAdditions
            ' Order is MCUserID, PropertyID, NumDays, DiscountCode, RentalRate. The String sits
            ' between two numeric values, so reordering the array would also break type matching
            ' on the service side.
            Dim results() As Object = Me.Invoke("GetMandatoryQuoteAdditions", New Object() {MCUserID, PropertyID, NumDays, DiscountCode, RentalRate})
            Return CType(results(0),strucGetMandatoryAdditions)
        End Function
        
        Public Overloads Sub GetMandatoryQuoteAdditionsAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal NumDays As Integer, ByVal DiscountCode As String, ByVal RentalRate As Decimal)
            Me.GetMandatoryQuoteAdditionsAsync(MCUserID, PropertyID, NumDays, DiscountCode, RentalRate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate pattern. The six-argument overload is the only one that accepts a
        ''' userState for this operation.
        ''' </summary>
        Public Overloads Sub GetMandatoryQuoteAdditionsAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal NumDays As Integer, ByVal DiscountCode As String, ByVal RentalRate As Decimal, ByVal userState As Object)
            If (Me.GetMandatoryQuoteAdditionsOperationCompleted Is Nothing) Then
                Me.GetMandatoryQuoteAdditionsOperationCompleted = AddressOf Me.OnGetMandatoryQuoteAdditionsOperationCompleted
            End If
            Me.InvokeAsync("GetMandatoryQuoteAdditions", New Object() {MCUserID, PropertyID, NumDays, DiscountCode, RentalRate}, Me.GetMandatoryQuoteAdditionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the GetMandatoryQuoteAdditions completion when someone is subscribed.
        ''' </summary>
        Private Sub OnGetMandatoryQuoteAdditionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMandatoryQuoteAdditionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMandatoryQuoteAdditionsCompleted(Me, New GetMandatoryQuoteAdditionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The smallest quote-addition query: MCUserID and PropertyID only, with no dates, rate or
        ''' credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOptionalQuoteAdditions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOptionalQuoteAdditions(ByVal MCUserID As Integer, ByVal PropertyID As Integer) As strucGetOptionalQuoteAdditions
            ' A two-element argument array. Index 0 is MCUserID and index 1 is PropertyID.
            Dim results() As Object = Me.Invoke("GetOptionalQuoteAdditions", New Object() {MCUserID, PropertyID})
            Return CType(results(0),strucGetOptionalQuoteAdditions)
        End Function
        
        Public Overloads Sub GetOptionalQuoteAdditionsAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            Me.GetOptionalQuoteAdditionsAsync(MCUserID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call asynchronously through its own
        ''' GetOptionalQuoteAdditionsOperationCompleted delegate.
        ''' </summary>
        Public Overloads Sub GetOptionalQuoteAdditionsAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetOptionalQuoteAdditionsOperationCompleted Is Nothing) Then
                Me.GetOptionalQuoteAdditionsOperationCompleted = AddressOf Me.OnGetOptionalQuoteAdditionsOperationCompleted
            End If
            Me.InvokeAsync("GetOptionalQuoteAdditions", New Object() {MCUserID, PropertyID}, Me.GetOptionalQuoteAdditionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Maps the completion to the GetOptionalQuoteAdditionsCompleted event.
        ''' </summary>
        Private Sub OnGetOptionalQuoteAdditionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOptionalQuoteAdditionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOptionalQuoteAdditionsCompleted(Me, New GetOptionalQuoteAdditionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single-parameter lookup keyed only by PropertyID, with no credentials or MCUserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyTaxRates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyTaxRates(ByVal PropertyID As Integer) As strucPropertyTaxRates
            ' A one-element array carries PropertyID. The typed result is read from element 0 of
            ' the results, like everywhere else.
            Dim results() As Object = Me.Invoke("GetPropertyTaxRates", New Object() {PropertyID})
            Return CType(results(0),strucPropertyTaxRates)
        End Function
        
        Public Overloads Sub GetPropertyTaxRatesAsync(ByVal PropertyID As Integer)
            Me.GetPropertyTaxRatesAsync(PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the GetPropertyTaxRates delegate on first use, then queues the call with the
        ''' caller's userState.
        ''' </summary>
        Public Overloads Sub GetPropertyTaxRatesAsync(ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetPropertyTaxRatesOperationCompleted Is Nothing) Then
                Me.GetPropertyTaxRatesOperationCompleted = AddressOf Me.OnGetPropertyTaxRatesOperationCompleted
            End If
            Me.InvokeAsync("GetPropertyTaxRates", New Object() {PropertyID}, Me.GetPropertyTaxRatesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetPropertyTaxRatesCompleted only when it has a handler attached.
        ''' </summary>
        Private Sub OnGetPropertyTaxRatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyTaxRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyTaxRatesCompleted(Me, New GetPropertyTaxRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Credential-based lookup returning a DataSet, with the same inputs as the settings
        ''' getters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQASelectPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQASelectPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Sends Username, Password and MCUserID in that order and casts element 0 to DataSet,
            ' which is Nothing if the service returned no element.
            Dim results() As Object = Me.Invoke("GetQASelectPropertyList", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetQASelectPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.GetQASelectPropertyListAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same deferred delegate setup as the other operations, for GetQASelectPropertyList.
        ''' </summary>
        Public Overloads Sub GetQASelectPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetQASelectPropertyListOperationCompleted Is Nothing) Then
                Me.GetQASelectPropertyListOperationCompleted = AddressOf Me.OnGetQASelectPropertyListOperationCompleted
            End If
            Me.InvokeAsync("GetQASelectPropertyList", New Object() {Username, Password, MCUserID}, Me.GetQASelectPropertyListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion to GetQASelectPropertyListCompleted when subscribed.
        ''' </summary>
        Private Sub OnGetQASelectPropertyListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQASelectPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQASelectPropertyListCompleted(Me, New GetQASelectPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet named dsQA back to the service and returns its String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveQuoteAdditions_Property", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuoteAdditions_Property(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsQA As System.Data.DataSet) As String
            ' Four arguments, with dsQA last, matching the parameter list of the blocking save.
            Dim results() As Object = Me.Invoke("SaveQuoteAdditions_Property", New Object() {Username, Password, MCUserID, dsQA})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state to the full overload below.
        ''' </summary>
        Public Overloads Sub SaveQuoteAdditions_PropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsQA As System.Data.DataSet)
            Me.SaveQuoteAdditions_PropertyAsync(Username, Password, MCUserID, dsQA, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous save. The reply is delivered through the delegate stored in
        ''' SaveQuoteAdditions_PropertyOperationCompleted.
        ''' </summary>
        Public Overloads Sub SaveQuoteAdditions_PropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsQA As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveQuoteAdditions_PropertyOperationCompleted Is Nothing) Then
                ' The delegate is created once and points at
                ' OnSaveQuoteAdditions_PropertyOperationCompleted, so every later save reuses that
                ' callback.
                Me.SaveQuoteAdditions_PropertyOperationCompleted = AddressOf Me.OnSaveQuoteAdditions_PropertyOperationCompleted
            End If
            ' Queues the same four values as the synchronous save. userState identifies the call
            ' for CancelAsync and is returned in the completion args.
            Me.InvokeAsync("SaveQuoteAdditions_Property", New Object() {Username, Password, MCUserID, dsQA}, Me.SaveQuoteAdditions_PropertyOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
