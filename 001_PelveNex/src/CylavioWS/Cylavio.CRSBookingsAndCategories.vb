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
        ''' Starts the escrow-category request without blocking the caller. The outcome arrives
        ''' later through the GetEscrowCategoriesCompleted event, and userState comes back unchanged
        ''' as that event's UserState, so a caller can match overlapping requests to their results.
        ''' </summary>
        Public Overloads Sub GetEscrowCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The callback delegate is built on the first async call and stored in the field.
            ' Every later call reuses it, so all escrow-category completions go through the same
            ' handler instance.
            If (Me.GetEscrowCategoriesOperationCompleted Is Nothing) Then
                Me.GetEscrowCategoriesOperationCompleted = AddressOf Me.OnGetEscrowCategoriesOperationCompleted
            End If
            ' The array must list values in the same order as the parameters of the synchronous
            ' GetEscrowCategories method. InvokeAsync serializes them by position against that
            ' method's signature, not by name, so swapping two Integer or String values would send
            ' them under the wrong elements.
            Me.InvokeAsync("GetEscrowCategories", New Object() {Username, Password, MCUserID}, Me.GetEscrowCategoriesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class once the asynchronous call ends, whether it succeeded, faulted
        ''' or was cancelled. arg holds the completion data that InvokeAsync produced for this call.
        ''' </summary>
        Private Sub OnGetEscrowCategoriesOperationCompleted(ByVal arg As Object)
            ' GetEscrowCategoriesCompletedEvent is the hidden delegate field Visual Basic creates
            ' behind the event. It is Nothing while no handler is attached, and in that case the
            ' completed result is dropped without being read.
            If (Not (Me.GetEscrowCategoriesCompletedEvent) Is Nothing) Then
                ' The callback signature only carries an Object, so the base class's
                ' InvokeCompletedEventArgs has to be cast back before its parts can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed on unchanged in the
                ' operation-specific event-args type, so a subscriber sees exactly what the base
                ' class reported, including any fault.
                RaiseEvent GetEscrowCategoriesCompleted(Me, New GetEscrowCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces in this attribute go into each
        ''' message. Literal use with Wrapped style sends one element named after the operation,
        ''' with a child element for each parameter, named after that parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/MCGetCleaningCosts", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCGetCleaningCosts(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' failure, so this path raises no completion event. The name string must equal this
            ' method's own name so the base class can find the attribute above.
            Dim results() As Object = Me.Invoke("MCGetCleaningCosts", New Object() {Username, Password, MCUserID})
            ' Invoke returns the return value at index 0, followed by any out parameters. There
            ' are none here, so element 0 is the whole reply and it is cast to DataSet; a missing
            ' DataSet would come back as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload for callers that do not need to tell requests apart; it forwards
        ''' with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub MCGetCleaningCostsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.MCGetCleaningCostsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three values as MCGetCleaningCosts, but control returns at once and the
        ''' outcome is reported through MCGetCleaningCostsCompleted.
        ''' </summary>
        Public Overloads Sub MCGetCleaningCostsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.MCGetCleaningCostsOperationCompleted Is Nothing) Then
                Me.MCGetCleaningCostsOperationCompleted = AddressOf Me.OnMCGetCleaningCostsOperationCompleted
            End If
            ' The string "MCGetCleaningCosts" ties this call to the synchronous method's attribute
            ' above. Renaming that method without changing this string would break the
            ' asynchronous path as well.
            Me.InvokeAsync("MCGetCleaningCosts", New Object() {Username, Password, MCUserID}, Me.MCGetCleaningCostsOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCGetCleaningCostsOperationCompleted(ByVal arg As Object)
            ' With no subscriber attached the handler does nothing, so starting the async call
            ' without wiring the event first discards the cleaning-cost DataSet.
            If (Not (Me.MCGetCleaningCostsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any fault or transport exception that Invoke would have thrown on
                ' the synchronous path, so on this path failures reach subscribers instead of
                ' being thrown on the calling thread.
                RaiseEvent MCGetCleaningCostsCompleted(Me, New MCGetCleaningCostsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter password is lower-case here, unlike in the other operations. With wrapped
        ''' literal serialization the parameter name becomes the element name, so changing its case
        ''' changes the element sent on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetCRSImageList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCRSImageList(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' PropertyID travels as the fourth positional value. The synchronous and asynchronous
            ' argument arrays must both keep this order to match the parameter list.
            Dim results() As Object = Me.Invoke("GetCRSImageList", New Object() {Username, password, MCUserID, PropertyID})
            ' For example, a reply without a DataSet leaves results(0) as Nothing, and the cast
            ' then returns Nothing, so callers should test for it before reading any tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCRSImageListAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            ' Forwards all four request values and adds Nothing as the user state.
            Me.GetCRSImageListAsync(Username, password, MCUserID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The four request values match GetCRSImageList position for position, and userState is
        ''' returned untouched in the completed event.
        ''' </summary>
        Public Overloads Sub GetCRSImageListAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetCRSImageListOperationCompleted Is Nothing) Then
                Me.GetCRSImageListOperationCompleted = AddressOf Me.OnGetCRSImageListOperationCompleted
            End If
            Me.InvokeAsync("GetCRSImageList", New Object() {Username, password, MCUserID, PropertyID}, Me.GetCRSImageListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCRSImageListOperationCompleted(ByVal arg As Object)
            ' Skips the event when nobody listens, so the image-list result is never built into
            ' event args in that case.
            If (Not (Me.GetCRSImageListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The property image DataSet, if any, sits inside Results; a set Error or
                ' Cancelled flag is passed along as is.
                RaiseEvent GetCRSImageListCompleted(Me, New GetCRSImageListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Rejects a booking by its ID and returns the service's text reply; the attribute fixes
        ''' the SOAP action used for the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/CRSRejectBooking", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CRSRejectBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal Reason As String) As String
            ' Reason is sent as the fifth element exactly as given; a Nothing Reason is put into
            ' the array unchanged.
            Dim results() As Object = Me.Invoke("CRSRejectBooking", New Object() {Username, Password, MCUserID, CylavioBookingID, Reason})
            ' The service's String reply is returned unchanged; this method does not interpret it
            ' as success or failure.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CRSRejectBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal Reason As String)
            ' Forwards all five values and adds Nothing as the user state.
            Me.CRSRejectBookingAsync(Username, Password, MCUserID, CylavioBookingID, Reason, Nothing)
        End Sub
        
        Public Overloads Sub CRSRejectBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal Reason As String, ByVal userState As Object)
            If (Me.CRSRejectBookingOperationCompleted Is Nothing) Then
                Me.CRSRejectBookingOperationCompleted = AddressOf Me.OnCRSRejectBookingOperationCompleted
            End If
            ' The array repeats the synchronous parameter order: credentials, MCUserID,
            ' CylavioBookingID, then Reason.
            Me.InvokeAsync("CRSRejectBooking", New Object() {Username, Password, MCUserID, CylavioBookingID, Reason}, Me.CRSRejectBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnCRSRejectBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.CRSRejectBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The rejection reply text travels to subscribers inside Results, along with any
                ' Error from the service call.
                RaiseEvent CRSRejectBookingCompleted(Me, New CRSRejectBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Requests a booking on behalf of a staff user for a given property and returns the
        ''' service's Integer reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/MCRequestCRSBooking", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCRequestCRSBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffUserID As Integer, ByVal RequestedCylavioBookingID As Integer, ByVal PutInPropertyID As Integer) As Integer
            ' Six values in declared order: credentials, MCUserID, StaffUserID, the requested
            ' booking ID and the target PutInPropertyID. Swapping two of the Integer IDs would
            ' still serialize without error but send each under the other's element.
            Dim results() As Object = Me.Invoke("MCRequestCRSBooking", New Object() {Username, Password, MCUserID, StaffUserID, RequestedCylavioBookingID, PutInPropertyID})
            ' Converting Nothing to Integer with CType yields 0, so if element 0 were Nothing this
            ' method would return 0 rather than throw.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MCRequestCRSBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffUserID As Integer, ByVal RequestedCylavioBookingID As Integer, ByVal PutInPropertyID As Integer)
            ' Forwards all six values and adds Nothing as the user state.
            Me.MCRequestCRSBookingAsync(Username, Password, MCUserID, StaffUserID, RequestedCylavioBookingID, PutInPropertyID, Nothing)
        End Sub
        
        Public Overloads Sub MCRequestCRSBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffUserID As Integer, ByVal RequestedCylavioBookingID As Integer, ByVal PutInPropertyID As Integer, ByVal userState As Object)
            If (Me.MCRequestCRSBookingOperationCompleted Is Nothing) Then
                Me.MCRequestCRSBookingOperationCompleted = AddressOf Me.OnMCRequestCRSBookingOperationCompleted
            End If
            ' The argument order must match the synchronous MCRequestCRSBooking exactly, since the
            ' same serializer mapping is used for both paths.
            Me.InvokeAsync("MCRequestCRSBooking", New Object() {Username, Password, MCUserID, StaffUserID, RequestedCylavioBookingID, PutInPropertyID}, Me.MCRequestCRSBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCRequestCRSBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCRequestCRSBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply reaches subscribers inside Results; when Error is set there is
                ' no usable reply.
                RaiseEvent MCRequestCRSBookingCompleted(Me, New MCRequestCRSBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uploads a caller-built bookings DataSet and returns the service's text reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/SaveCylavioBookingsList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCylavioBookingsList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookings As System.Data.DataSet) As String
            ' The whole DataSet goes into the request body, so the message size grows with the
            ' number of rows and tables it holds.
            Dim results() As Object = Me.Invoke("SaveCylavioBookingsList", New Object() {Username, Password, UserID, dsBookings})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveCylavioBookingsListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookings As System.Data.DataSet)
            ' Forwards all four values and adds Nothing as the user state.
            Me.SaveCylavioBookingsListAsync(Username, Password, UserID, dsBookings, Nothing)
        End Sub
        
        Public Overloads Sub SaveCylavioBookingsListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookings As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveCylavioBookingsListOperationCompleted Is Nothing) Then
                Me.SaveCylavioBookingsListOperationCompleted = AddressOf Me.OnSaveCylavioBookingsListOperationCompleted
            End If
            ' dsBookings is referenced, not copied, by the argument array, so changing the DataSet
            ' before the call completes may alter what is sent.
            Me.InvokeAsync("SaveCylavioBookingsList", New Object() {Username, Password, UserID, dsBookings}, Me.SaveCylavioBookingsListOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCylavioBookingsListOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCylavioBookingsListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The save reply String is delivered through Results, with Cancelled set if the
                ' call was cancelled before it finished.
                RaiseEvent SaveCylavioBookingsListCompleted(Me, New SaveCylavioBookingsListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the confirmed bookings for one contact as a DataSet; ContactID is sent in
        ''' addition to the user ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/CRSAgentGetConfirmedBookingList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CRSAgentGetConfirmedBookingList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer) As System.Data.DataSet
            ' Four values: credentials, UserID, then ContactID, matching the parameter order.
            Dim results() As Object = Me.Invoke("CRSAgentGetConfirmedBookingList", New Object() {Username, Password, UserID, ContactID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub CRSAgentGetConfirmedBookingListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer)
            ' Forwards all four values and adds Nothing as the user state.
            Me.CRSAgentGetConfirmedBookingListAsync(Username, Password, UserID, ContactID, Nothing)
        End Sub
        
        Public Overloads Sub CRSAgentGetConfirmedBookingListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactID As Integer, ByVal userState As Object)
            If (Me.CRSAgentGetConfirmedBookingListOperationCompleted Is Nothing) Then
                Me.CRSAgentGetConfirmedBookingListOperationCompleted = AddressOf Me.OnCRSAgentGetConfirmedBookingListOperationCompleted
            End If
            ' Same four values as the synchronous call, started without blocking; completion
            ' arrives on CRSAgentGetConfirmedBookingListCompleted.
            Me.InvokeAsync("CRSAgentGetConfirmedBookingList", New Object() {Username, Password, UserID, ContactID}, Me.CRSAgentGetConfirmedBookingListOperationCompleted, userState)
        End Sub
        
        Private Sub OnCRSAgentGetConfirmedBookingListOperationCompleted(ByVal arg As Object)
            If (Not (Me.CRSAgentGetConfirmedBookingListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The confirmed-booking DataSet is passed to subscribers inside Results.
                RaiseEvent CRSAgentGetConfirmedBookingListCompleted(Me, New CRSAgentGetConfirmedBookingListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists bookings filtered by Admin, Supplier and FutureOnly; the two Booleans are written
        ''' as XML Schema boolean values in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetCylavioBookingsList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCylavioBookingsList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Admin As Boolean, ByVal Supplier As Integer, ByVal FutureOnly As Boolean) As System.Data.DataSet
            ' Six values in declared order; Admin and FutureOnly are Booleans placed between
            ' Integer values, so their positions must not shift.
            Dim results() As Object = Me.Invoke("GetCylavioBookingsList", New Object() {Username, Password, UserID, Admin, Supplier, FutureOnly})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCylavioBookingsListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Admin As Boolean, ByVal Supplier As Integer, ByVal FutureOnly As Boolean)
            ' Forwards all six filter values and adds Nothing as the user state.
            Me.GetCylavioBookingsListAsync(Username, Password, UserID, Admin, Supplier, FutureOnly, Nothing)
        End Sub
        
        Public Overloads Sub GetCylavioBookingsListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Admin As Boolean, ByVal Supplier As Integer, ByVal FutureOnly As Boolean, ByVal userState As Object)
            If (Me.GetCylavioBookingsListOperationCompleted Is Nothing) Then
                Me.GetCylavioBookingsListOperationCompleted = AddressOf Me.OnGetCylavioBookingsListOperationCompleted
            End If
            ' Sends the same filters as the synchronous GetCylavioBookingsList, so both paths
            ' return the same list for equal inputs.
            Me.InvokeAsync("GetCylavioBookingsList", New Object() {Username, Password, UserID, Admin, Supplier, FutureOnly}, Me.GetCylavioBookingsListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCylavioBookingsListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCylavioBookingsListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The filtered bookings DataSet reaches subscribers inside Results.
                RaiseEvent GetCylavioBookingsListCompleted(Me, New GetCylavioBookingsListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters and sends no credentials; it returns the property-class DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetPropertyClasses", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyClasses() As System.Data.DataSet
            ' New Object(-1) {} declares an array whose upper bound is -1, that is, zero elements,
            ' so the request carries only the empty operation wrapper.
            Dim results() As Object = Me.Invoke("GetPropertyClasses", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPropertyClassesAsync()
            ' Forwards with Nothing as the user state; the operation itself has no request values.
            Me.GetPropertyClassesAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetPropertyClassesAsync(ByVal userState As Object)
            If (Me.GetPropertyClassesOperationCompleted Is Nothing) Then
                Me.GetPropertyClassesOperationCompleted = AddressOf Me.OnGetPropertyClassesOperationCompleted
            End If
            ' The same zero-element array is used here, so the async request body is identical to
            ' the synchronous one.
            Me.InvokeAsync("GetPropertyClasses", New Object(-1) {}, Me.GetPropertyClassesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyClassesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyClassesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Property classes arrive in Results; subscribers still need to check Error first.
                RaiseEvent GetPropertyClassesCompleted(Me, New GetPropertyClassesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the community list DataSet for the given user; the credentials go first in the
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetCommunityList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCommunityList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Three values in declared order: Username, Password, UserID.
            Dim results() As Object = Me.Invoke("GetCommunityList", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCommunityListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards the three values and adds Nothing as the user state.
            Me.GetCommunityListAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetCommunityListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetCommunityListOperationCompleted Is Nothing) Then
                Me.GetCommunityListOperationCompleted = AddressOf Me.OnGetCommunityListOperationCompleted
            End If
            ' Started without blocking; the result arrives on GetCommunityListCompleted with the
            ' caller's userState.
            Me.InvokeAsync("GetCommunityList", New Object() {Username, Password, UserID}, Me.GetCommunityListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCommunityListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCommunityListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCommunityListCompleted(Me, New GetCommunityListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations here, only a UserID is sent, with no user name or password.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetBookingCategories", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingCategories(ByVal UserID As Integer) As System.Data.DataSet
            ' A one-element array carrying UserID is the whole request.
            Dim results() As Object = Me.Invoke("GetBookingCategories", New Object() {UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetBookingCategoriesAsync(ByVal UserID As Integer)
            ' Forwards UserID and adds Nothing as the user state.
            Me.GetBookingCategoriesAsync(UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetBookingCategoriesAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetBookingCategoriesOperationCompleted Is Nothing) Then
                Me.GetBookingCategoriesOperationCompleted = AddressOf Me.OnGetBookingCategoriesOperationCompleted
            End If
            ' The single UserID value is sent, matching the synchronous method's only parameter.
            Me.InvokeAsync("GetBookingCategories", New Object() {UserID}, Me.GetBookingCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBookingCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The booking-category DataSet is delivered inside Results.
                RaiseEvent GetBookingCategoriesCompleted(Me, New GetBookingCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the service to add a booking category for the user and returns its Integer reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/AddBookingCategory", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddBookingCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Integer
            Dim results() As Object = Me.Invoke("AddBookingCategory", New Object() {Username, Password, UserID})
            ' As with other Integer replies, a Nothing element 0 would convert to 0 rather than
            ' throw.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddBookingCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards the three values and adds Nothing as the user state.
            Me.AddBookingCategoryAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub AddBookingCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.AddBookingCategoryOperationCompleted Is Nothing) Then
                Me.AddBookingCategoryOperationCompleted = AddressOf Me.OnAddBookingCategoryOperationCompleted
            End If
            ' Credentials and UserID in the same order as AddBookingCategory; completion is
            ' reported through AddBookingCategoryCompleted.
            Me.InvokeAsync("AddBookingCategory", New Object() {Username, Password, UserID}, Me.AddBookingCategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddBookingCategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddBookingCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddBookingCategoryCompleted(Me, New AddBookingCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uploads an edited booking-category DataSet and returns the service's text reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/SaveBookingCategories", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookingCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingCategories As System.Data.DataSet) As String
            ' dsBookingCategories is the fourth element; the whole DataSet is serialized into the
            ' request.
            Dim results() As Object = Me.Invoke("SaveBookingCategories", New Object() {Username, Password, UserID, dsBookingCategories})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveBookingCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingCategories As System.Data.DataSet)
            ' Forwards all four values and adds Nothing as the user state.
            Me.SaveBookingCategoriesAsync(Username, Password, UserID, dsBookingCategories, Nothing)
        End Sub
        
        Public Overloads Sub SaveBookingCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingCategories As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveBookingCategoriesOperationCompleted Is Nothing) Then
                Me.SaveBookingCategoriesOperationCompleted = AddressOf Me.OnSaveBookingCategoriesOperationCompleted
            End If
            ' The DataSet object is placed in the array by reference, so later edits before the
            ' send may be included.
            Me.InvokeAsync("SaveBookingCategories", New Object() {Username, Password, UserID, dsBookingCategories}, Me.SaveBookingCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBookingCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBookingCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The save reply String reaches subscribers inside Results.
                RaiseEvent SaveBookingCategoriesCompleted(Me, New SaveBookingCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes the booking category identified by RowID and returns the service's text reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/DeleteBookingCategory", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBookingCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
            ' RowID is the fourth positional value, after the credentials and UserID.
            Dim results() As Object = Me.Invoke("DeleteBookingCategory", New Object() {Username, Password, UserID, RowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteBookingCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer)
            ' Forwards all four values and adds Nothing as the user state.
            Me.DeleteBookingCategoryAsync(Username, Password, UserID, RowID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteBookingCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            If (Me.DeleteBookingCategoryOperationCompleted Is Nothing) Then
                Me.DeleteBookingCategoryOperationCompleted = AddressOf Me.OnDeleteBookingCategoryOperationCompleted
            End If
            ' Same four values as DeleteBookingCategory, sent without blocking the caller.
            Me.InvokeAsync("DeleteBookingCategory", New Object() {Username, Password, UserID, RowID}, Me.DeleteBookingCategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteBookingCategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteBookingCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The delete reply reaches subscribers inside Results, together with any Error or
                ' Cancelled state from the call.
                RaiseEvent DeleteBookingCategoryCompleted(Me, New DeleteBookingCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
