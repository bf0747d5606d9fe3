' Client proxy methods that call a remote SOAP service to read, add, change and delete the party
' members of a booking, and to read and save quote settings and online-booking settings. Each
' operation comes in three forms: a blocking function, a short asynchronous overload that passes
' Nothing as userState, and a full asynchronous overload. The full overload stores a completion
' delegate in a per-operation field the first time it runs, then hands the call to InvokeAsync.
' When the request finishes, the base class calls the matching private On...OperationCompleted
' method, which wraps the outcome in a typed event args object and raises the public ...Completed
' event. Every operation sends the username and password as its first two parameters, so callers
' must supply them on each call.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/GetPartyMembers", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPartyMembers(ByVal Username As String, ByVal password As String, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' Invoke finds the web method by this exact name string and reads the
            ' SoapDocumentMethodAttribute on this function to build a document/literal wrapped
            ' request. It serializes the array elements in order as the request's child elements,
            ' sends the request to the proxy's Url and blocks until the reply is parsed. The array
            ' order must match the signature: swapping OwnerUserID and BookingID in a call such as
            ' (u, p, 12, 345, 6) would send 345 as the owner and 12 as the booking. A SOAP fault
            ' comes back as an exception thrown from this call.
            Dim results() As Object = Me.Invoke("GetPartyMembers", New Object() {Username, password, OwnerUserID, BookingID, PropertyID})
            ' results(0) holds the deserialized return element. With Option Strict Off the CType
            ' is a runtime conversion, so an empty return element gives Nothing rather than an
            ' error; callers should test for Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPartyMembersAsync(ByVal Username As String, ByVal password As String, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer)
            ' Forwards the arguments with a Nothing userState, so the completed event's UserState
            ' is Nothing and a handler cannot use it to tell this call apart from other
            ' GetPartyMembers calls.
            Me.GetPartyMembersAsync(Username, password, OwnerUserID, BookingID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPartyMembersAsync(ByVal Username As String, ByVal password As String, ByVal OwnerUserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The completion delegate is built once, on the first asynchronous GetPartyMembers
            ' call, and then reused by every later call on the same instance. Each call's own
            ' identity travels in userState, not in the delegate.
            If (Me.GetPartyMembersOperationCompleted Is Nothing) Then
                ' Binds the private handler below, through which a finished GetPartyMembers
                ' request reaches the public GetPartyMembersCompleted event.
                Me.GetPartyMembersOperationCompleted = AddressOf Me.OnGetPartyMembersOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. It later calls
            ' the stored delegate through the synchronization context that was current when this
            ' call was made, so in a UI application the event arrives on the UI thread. A
            ' userState that is still in use by a pending call is rejected, so concurrent calls
            ' need distinct state objects.
            Me.InvokeAsync("GetPartyMembers", New Object() {Username, password, OwnerUserID, BookingID, PropertyID}, Me.GetPartyMembersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes the completion as a plain Object because the callback is a SendOrPostCallback. It
        ''' converts that generic outcome into the typed event for this operation.
        ''' </summary>
        Private Sub OnGetPartyMembersOperationCompleted(ByVal arg As Object)
            ' GetPartyMembersCompletedEvent is the hidden backing field that Visual Basic creates
            ' for the GetPartyMembersCompleted event. When no handler is attached, the result is
            ' dropped without notice, including any error.
            If (Not (Me.GetPartyMembersCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync passes an InvokeCompletedEventArgs to this
                ' callback. Results holds the deserialized return values, Error holds the
                ' exception if the call failed, and Cancelled reports whether CancelAsync stopped
                ' the call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed on unchanged, so a handler should look at Error and
                ' Cancelled before reading the result. UserState echoes the object given to
                ' GetPartyMembersAsync.
                RaiseEvent GetPartyMembersCompleted(Me, New GetPartyMembersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/SavePartyMembers", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePartyMembers(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal dsPartyMembers As System.Data.DataSet, ByVal PropertyID As Integer) As String
            ' The caller's DataSet is serialized into the request as the fourth element. Nothing
            ' here checks or trims it, so its contents are sent exactly as they stand when
            ' serialization runs.
            Dim results() As Object = Me.Invoke("SavePartyMembers", New Object() {Username, Password, OwnerUserID, dsPartyMembers, PropertyID})
            ' The reply is a single string taken from results(0). Only a SOAP fault or a transport
            ' error throws here, so a failure that the service reports inside the string arrives
            ' as an ordinary return value and must be checked by the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SavePartyMembersAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal dsPartyMembers As System.Data.DataSet, ByVal PropertyID As Integer)
            ' Because userState is Nothing, the SavePartyMembersCompleted handler gets Nothing in
            ' UserState and has only the returned string to work out which save finished.
            Me.SavePartyMembersAsync(Username, Password, OwnerUserID, dsPartyMembers, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SavePartyMembersAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal dsPartyMembers As System.Data.DataSet, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Uses the same one-time lazy set-up as the other operations; the check keeps a single
            ' delegate per instance instead of allocating a new one for each save.
            If (Me.SavePartyMembersOperationCompleted Is Nothing) Then
                Me.SavePartyMembersOperationCompleted = AddressOf Me.OnSavePartyMembersOperationCompleted
            End If
            ' The five values must appear in the same order as in the synchronous
            ' SavePartyMembers, with the DataSet before PropertyID. The serializer writes the
            ' wrapped elements in array order against the parameter names.
            Me.InvokeAsync("SavePartyMembers", New Object() {Username, Password, OwnerUserID, dsPartyMembers, PropertyID}, Me.SavePartyMembersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a background save completes and turns the generic outcome into
        ''' SavePartyMembersCompleted.
        ''' </summary>
        Private Sub OnSavePartyMembersOperationCompleted(ByVal arg As Object)
            ' If no handler is subscribed, the returned string and any error are discarded.
            If (Not (Me.SavePartyMembersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The save's string result stays inside Results, and Error carries any fault, so
                ' handlers must check both.
                RaiseEvent SavePartyMembersCompleted(Me, New SavePartyMembersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/DeletePartyMember", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePartyMember(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PartyMemberRowID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer) As String
            ' PartyMemberRowID, BookingID and PropertyID are all Integers, and this method does
            ' not check them. For example, DeletePartyMember(u, p, 12, 0, 345, 6) still sends a
            ' request with row id 0.
            Dim results() As Object = Me.Invoke("DeletePartyMember", New Object() {Username, Password, OwnerUserID, PartyMemberRowID, BookingID, PropertyID})
            ' The result is the service's string reply, converted the same way as in the other
            ' write operations.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeletePartyMemberAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PartyMemberRowID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer)
            ' Forwards with a Nothing userState to the full overload, keeping the six service
            ' arguments in the same order.
            Me.DeletePartyMemberAsync(Username, Password, OwnerUserID, PartyMemberRowID, BookingID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeletePartyMemberAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal PartyMemberRowID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The delete delegate is created once per instance and shared by all delete calls;
            ' each completion is told apart only by its userState.
            If (Me.DeletePartyMemberOperationCompleted Is Nothing) Then
                Me.DeletePartyMemberOperationCompleted = AddressOf Me.OnDeletePartyMemberOperationCompleted
            End If
            ' Here PartyMemberRowID comes before BookingID. Since both are Integers, the compiler
            ' cannot catch them being swapped.
            Me.InvokeAsync("DeletePartyMember", New Object() {Username, Password, OwnerUserID, PartyMemberRowID, BookingID, PropertyID}, Me.DeletePartyMemberOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeletePartyMemberOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to DeletePartyMemberCompleted, the outcome of a background
            ' delete is lost.
            If (Not (Me.DeletePartyMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw Results, Error, Cancelled and UserState into the typed delete
                ' event args.
                RaiseEvent DeletePartyMemberCompleted(Me, New DeletePartyMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/AddPartyMember", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPartyMember(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal GuestAge As String, ByVal BookingID As Integer, ByVal PropertyID As Integer) As String
            ' GuestAge is a String, not a number, so any text the caller holds, such as "12" or an
            ' empty string, is sent unchanged; no parsing or range check happens here. Of the
            ' party-member writes, only this one and UpdatePartyMember carry guest details.
            Dim results() As Object = Me.Invoke("AddPartyMember", New Object() {Username, Password, OwnerUserID, GuestName, GuestAge, BookingID, PropertyID})
            ' Returns the service's reply string for the added guest.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddPartyMemberAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal GuestAge As String, ByVal BookingID As Integer, ByVal PropertyID As Integer)
            ' Forwards with no user state, which leaves a handler with only the result string to
            ' identify which guest was added.
            Me.AddPartyMemberAsync(Username, Password, OwnerUserID, GuestName, GuestAge, BookingID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddPartyMemberAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal GuestAge As String, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' One-time delegate set-up, shared by all AddPartyMember calls on this instance.
            If (Me.AddPartyMemberOperationCompleted Is Nothing) Then
                Me.AddPartyMemberOperationCompleted = AddressOf Me.OnAddPartyMemberOperationCompleted
            End If
            ' The seven values must keep the signature's order; GuestName and GuestAge are both
            ' Strings, so swapping them would go unnoticed at compile time.
            Me.InvokeAsync("AddPartyMember", New Object() {Username, Password, OwnerUserID, GuestName, GuestAge, BookingID, PropertyID}, Me.AddPartyMemberOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddPartyMemberOperationCompleted(ByVal arg As Object)
            ' If no handler is attached to AddPartyMemberCompleted, the reply and any error are
            ' dropped.
            If (Not (Me.AddPartyMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPartyMemberCompleted(Me, New AddPartyMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/UpdatePartyMember", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePartyMember(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal GuestAge As String, ByVal BookingID As Integer, ByVal PartyMemberRowID As Integer, ByVal PropertyID As Integer) As String
            ' In this method BookingID comes before PartyMemberRowID, while DeletePartyMember puts
            ' PartyMemberRowID first. Both are Integers, so swapped arguments compile and reach
            ' the service unchanged.
            Dim results() As Object = Me.Invoke("UpdatePartyMember", New Object() {Username, Password, OwnerUserID, GuestName, GuestAge, BookingID, PartyMemberRowID, PropertyID})
            ' Returns the service's reply string; a failure reported inside it does not raise an
            ' exception.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdatePartyMemberAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal GuestAge As String, ByVal BookingID As Integer, ByVal PartyMemberRowID As Integer, ByVal PropertyID As Integer)
            ' Forwards the eight service arguments with a Nothing userState.
            Me.UpdatePartyMemberAsync(Username, Password, OwnerUserID, GuestName, GuestAge, BookingID, PartyMemberRowID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdatePartyMemberAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal GuestAge As String, ByVal BookingID As Integer, ByVal PartyMemberRowID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The update delegate is built on the first asynchronous update and reused afterwards.
            If (Me.UpdatePartyMemberOperationCompleted Is Nothing) Then
                Me.UpdatePartyMemberOperationCompleted = AddressOf Me.OnUpdatePartyMemberOperationCompleted
            End If
            ' The array must mirror the synchronous UpdatePartyMember exactly, including BookingID
            ' before PartyMemberRowID.
            Me.InvokeAsync("UpdatePartyMember", New Object() {Username, Password, OwnerUserID, GuestName, GuestAge, BookingID, PartyMemberRowID, PropertyID}, Me.UpdatePartyMemberOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePartyMemberOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result of a background update is discarded.
            If (Not (Me.UpdatePartyMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePartyMemberCompleted(Me, New UpdatePartyMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/GetGlobalQuoteSettings", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGlobalQuoteSettings(ByVal Username As String, ByVal password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' The request is keyed only by UserID, with no property or booking id, unlike
            ' GetPartyMembers and GetOnlineBookingSettings.
            Dim results() As Object = Me.Invoke("GetGlobalQuoteSettings", New Object() {Username, password, UserID})
            ' As with the other reads, an empty return element converts to Nothing, so callers
            ' must check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGlobalQuoteSettingsAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetGlobalQuoteSettingsAsync(Username, password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGlobalQuoteSettingsAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' One delegate per instance serves all GetGlobalQuoteSettings calls.
            If (Me.GetGlobalQuoteSettingsOperationCompleted Is Nothing) Then
                Me.GetGlobalQuoteSettingsOperationCompleted = AddressOf Me.OnGetGlobalQuoteSettingsOperationCompleted
            End If
            Me.InvokeAsync("GetGlobalQuoteSettings", New Object() {Username, password, UserID}, Me.GetGlobalQuoteSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGlobalQuoteSettingsOperationCompleted(ByVal arg As Object)
            ' If no handler is subscribed, the returned settings DataSet is lost.
            If (Not (Me.GetGlobalQuoteSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGlobalQuoteSettingsCompleted(Me, New GetGlobalQuoteSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/SaveGlobalQuoteSettings", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveGlobalQuoteSettings(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The whole settings DataSet goes as the fourth element. SaveGlobalQuoteSetting below
            ' sends two Integer values instead, so the two write paths carry different shapes of
            ' data.
            Dim results() As Object = Me.Invoke("SaveGlobalQuoteSettings", New Object() {Username, password, UserID, ds})
            ' Returns the service's string reply without reading it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveGlobalQuoteSettingsAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveGlobalQuoteSettingsAsync(Username, password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveGlobalQuoteSettingsAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Lazy set-up of the delegate for the DataSet-based save.
            If (Me.SaveGlobalQuoteSettingsOperationCompleted Is Nothing) Then
                Me.SaveGlobalQuoteSettingsOperationCompleted = AddressOf Me.OnSaveGlobalQuoteSettingsOperationCompleted
            End If
            ' UserID comes before ds here, matching the synchronous signature.
            Me.InvokeAsync("SaveGlobalQuoteSettings", New Object() {Username, password, UserID, ds}, Me.SaveGlobalQuoteSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveGlobalQuoteSettingsOperationCompleted(ByVal arg As Object)
            ' Completion is dropped when SaveGlobalQuoteSettingsCompleted has no handler.
            If (Not (Me.SaveGlobalQuoteSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveGlobalQuoteSettingsCompleted(Me, New SaveGlobalQuoteSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/SaveGlobalQuoteSetting", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveGlobalQuoteSetting(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PercentOfCleanFeeToMCOnMCBooking As Integer, ByVal PercentOfCleanFeeToMCOnOwnerBooking As Integer) As String
            ' Both percentages are Integers sent as given; for example, 20 and 10 travel as 20 and
            ' 10. Nothing here keeps them within 0 to 100 or rejects negative values.
            Dim results() As Object = Me.Invoke("SaveGlobalQuoteSetting", New Object() {Username, password, UserID, PercentOfCleanFeeToMCOnMCBooking, PercentOfCleanFeeToMCOnOwnerBooking})
            ' Returns the reply string from results(0).
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveGlobalQuoteSettingAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PercentOfCleanFeeToMCOnMCBooking As Integer, ByVal PercentOfCleanFeeToMCOnOwnerBooking As Integer)
            ' Forwards the two percentages unchanged with a Nothing userState.
            Me.SaveGlobalQuoteSettingAsync(Username, password, UserID, PercentOfCleanFeeToMCOnMCBooking, PercentOfCleanFeeToMCOnOwnerBooking, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveGlobalQuoteSettingAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PercentOfCleanFeeToMCOnMCBooking As Integer, ByVal PercentOfCleanFeeToMCOnOwnerBooking As Integer, ByVal userState As Object)
            ' Keeps a separate delegate from SaveGlobalQuoteSettings, so each of the two saves
            ' raises its own event.
            If (Me.SaveGlobalQuoteSettingOperationCompleted Is Nothing) Then
                Me.SaveGlobalQuoteSettingOperationCompleted = AddressOf Me.OnSaveGlobalQuoteSettingOperationCompleted
            End If
            ' The two percentages must stay in the order of the signature. Both are Integers, so
            ' reversing them would compile and send each value under the other's name.
            Me.InvokeAsync("SaveGlobalQuoteSetting", New Object() {Username, password, UserID, PercentOfCleanFeeToMCOnMCBooking, PercentOfCleanFeeToMCOnOwnerBooking}, Me.SaveGlobalQuoteSettingOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveGlobalQuoteSettingOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the result of a background percentage save is discarded.
            If (Not (Me.SaveGlobalQuoteSettingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveGlobalQuoteSettingCompleted(Me, New SaveGlobalQuoteSettingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/GetOnlineBookingSettings", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineBookingSettings(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' MCUserID and PropertyID together select the settings to read. A reply without a
            ' DataSet converts to Nothing.
            Dim results() As Object = Me.Invoke("GetOnlineBookingSettings", New Object() {Username, password, MCUserID, PropertyID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBookingSettingsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetOnlineBookingSettingsAsync(Username, password, MCUserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBookingSettingsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' One-time creation of the delegate for GetOnlineBookingSettings calls.
            If (Me.GetOnlineBookingSettingsOperationCompleted Is Nothing) Then
                Me.GetOnlineBookingSettingsOperationCompleted = AddressOf Me.OnGetOnlineBookingSettingsOperationCompleted
            End If
            Me.InvokeAsync("GetOnlineBookingSettings", New Object() {Username, password, MCUserID, PropertyID}, Me.GetOnlineBookingSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineBookingSettingsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned DataSet never reaches the caller.
            If (Not (Me.GetOnlineBookingSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOnlineBookingSettingsCompleted(Me, New GetOnlineBookingSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/SaveOnlineBookingSettings", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveOnlineBookingSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsOnlineBookings As System.Data.DataSet) As String
            ' Here PropertyID comes before the DataSet, the reverse of SavePartyMembers, where the
            ' DataSet precedes PropertyID.
            Dim results() As Object = Me.Invoke("SaveOnlineBookingSettings", New Object() {Username, Password, MCUserID, PropertyID, dsOnlineBookings})
            ' Returns the service's string reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveOnlineBookingSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsOnlineBookings As System.Data.DataSet)
            ' Forwards the DataSet and ids with a Nothing userState.
            Me.SaveOnlineBookingSettingsAsync(Username, Password, MCUserID, PropertyID, dsOnlineBookings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveOnlineBookingSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsOnlineBookings As System.Data.DataSet, ByVal userState As Object)
            ' The delegate for this save is created once and reused.
            If (Me.SaveOnlineBookingSettingsOperationCompleted Is Nothing) Then
                Me.SaveOnlineBookingSettingsOperationCompleted = AddressOf Me.OnSaveOnlineBookingSettingsOperationCompleted
            End If
            ' Keeps PropertyID before dsOnlineBookings, as in the synchronous form.
            Me.InvokeAsync("SaveOnlineBookingSettings", New Object() {Username, Password, MCUserID, PropertyID, dsOnlineBookings}, Me.SaveOnlineBookingSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveOnlineBookingSettingsOperationCompleted(ByVal arg As Object)
            ' Completion is dropped when no handler is attached.
            If (Not (Me.SaveOnlineBookingSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveOnlineBookingSettingsCompleted(Me, New SaveOnlineBookingSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/WebSaveOnlineBookingSettings", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebSaveOnlineBookingSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal AllowOnlineBooking As Integer, ByVal TermsAndConditionsID As Integer, ByVal OnlineBookingsCurrencies As Integer, ByVal OnlineBookingsBalanceDueSetting As Integer, ByVal OnlineBookingsBalanceDueWeeks As Integer, ByVal OnlineBookingsDownPaymentSetting As Integer, ByVal OnlineBookingsDownPaymentC1 As Decimal, ByVal OnlineBookingsDownPaymentC2 As Decimal, ByVal DepositPercentToIncludeOptionalExtras As Boolean) As String
            ' Sends the online-booking settings as thirteen separate values instead of a DataSet:
            ' seven Integers, two Decimals and a Boolean after the two Strings. The array must
            ' hold all thirteen in signature order; many neighbours share a type, so a misplaced
            ' value, such as BalanceDueWeeks in place of BalanceDueSetting, compiles and is sent
            ' silently. The Decimal values keep their exact precision in the request.
            Dim results() As Object = Me.Invoke("WebSaveOnlineBookingSettings", New Object() {Username, Password, MCUserID, PropertyID, AllowOnlineBooking, TermsAndConditionsID, OnlineBookingsCurrencies, OnlineBookingsBalanceDueSetting, OnlineBookingsBalanceDueWeeks, OnlineBookingsDownPaymentSetting, OnlineBookingsDownPaymentC1, OnlineBookingsDownPaymentC2, DepositPercentToIncludeOptionalExtras})
            ' Returns the reply string; a failure reported inside it arrives as a normal value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WebSaveOnlineBookingSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal AllowOnlineBooking As Integer, ByVal TermsAndConditionsID As Integer, ByVal OnlineBookingsCurrencies As Integer, ByVal OnlineBookingsBalanceDueSetting As Integer, ByVal OnlineBookingsBalanceDueWeeks As Integer, ByVal OnlineBookingsDownPaymentSetting As Integer, ByVal OnlineBookingsDownPaymentC1 As Decimal, ByVal OnlineBookingsDownPaymentC2 As Decimal, ByVal DepositPercentToIncludeOptionalExtras As Boolean)
            ' Forwards all thirteen settings with a Nothing userState.
            Me.WebSaveOnlineBookingSettingsAsync(Username, Password, MCUserID, PropertyID, AllowOnlineBooking, TermsAndConditionsID, OnlineBookingsCurrencies, OnlineBookingsBalanceDueSetting, OnlineBookingsBalanceDueWeeks, OnlineBookingsDownPaymentSetting, OnlineBookingsDownPaymentC1, OnlineBookingsDownPaymentC2, DepositPercentToIncludeOptionalExtras, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WebSaveOnlineBookingSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal AllowOnlineBooking As Integer, ByVal TermsAndConditionsID As Integer, ByVal OnlineBookingsCurrencies As Integer, ByVal OnlineBookingsBalanceDueSetting As Integer, ByVal OnlineBookingsBalanceDueWeeks As Integer, ByVal OnlineBookingsDownPaymentSetting As Integer, ByVal OnlineBookingsDownPaymentC1 As Decimal, ByVal OnlineBookingsDownPaymentC2 As Decimal, ByVal DepositPercentToIncludeOptionalExtras As Boolean, ByVal userState As Object)
            ' Lazy one-time delegate set-up for this operation.
            If (Me.WebSaveOnlineBookingSettingsOperationCompleted Is Nothing) Then
                Me.WebSaveOnlineBookingSettingsOperationCompleted = AddressOf Me.OnWebSaveOnlineBookingSettingsOperationCompleted
            End If
            ' The array here must match the one in the synchronous WebSaveOnlineBookingSettings
            ' element for element, so a change to one list needs the same change in the other.
            Me.InvokeAsync("WebSaveOnlineBookingSettings", New Object() {Username, Password, MCUserID, PropertyID, AllowOnlineBooking, TermsAndConditionsID, OnlineBookingsCurrencies, OnlineBookingsBalanceDueSetting, OnlineBookingsBalanceDueWeeks, OnlineBookingsDownPaymentSetting, OnlineBookingsDownPaymentC1, OnlineBookingsDownPaymentC2, DepositPercentToIncludeOptionalExtras}, Me.WebSaveOnlineBookingSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebSaveOnlineBookingSettingsOperationCompleted(ByVal arg As Object)
            ' If WebSaveOnlineBookingSettingsCompleted has no handler, the outcome and any error
            ' are dropped.
            If (Not (Me.WebSaveOnlineBookingSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results, Error, Cancelled and UserState in the typed event args for this
                ' last operation.
                RaiseEvent WebSaveOnlineBookingSettingsCompleted(Me, New WebSaveOnlineBookingSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
