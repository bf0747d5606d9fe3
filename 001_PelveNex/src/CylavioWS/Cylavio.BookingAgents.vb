' Client-side SOAP proxy members that call a set of named remote web-service operations, each
' offered in a blocking form and an event-based asynchronous form. Every blocking function packs
' its arguments, in declaration order, into an object array, passes it to the inherited Invoke,
' and casts element 0 of the reply to the declared return type. Every asynchronous pair funnels
' into one overload that creates a per-operation completion delegate on first use, keeps it in a
' field for reuse, and starts InvokeAsync. When a call finishes, the matching private handler
' turns the base-class completion record into an operation-specific event argument and raises that
' operation's Completed event, but only when a handler is attached.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SetBookingScheduleViewDays", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetBookingScheduleViewDays(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NumDays As Integer) As String
            ' The string must equal the name of this method as declared in the class, because the
            ' base class looks up the method's SOAP metadata (the attribute above) by that name;
            ' renaming one without the other breaks the call at run time. The array order must
            ' match the parameter list, so {Username, Password, 7, 30} sends UserID 7 and NumDays
            ' 30 as the wrapped request's child elements in that order.
            Dim results() As Object = Me.Invoke("SetBookingScheduleViewDays", New Object() {Username, Password, UserID, NumDays})
            ' Invoke returns the deserialized response values with the return value at index 0; a
            ' SOAP fault from the server is raised as an exception by Invoke and never reaches
            ' this cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetBookingScheduleViewDaysAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NumDays As Integer)
            ' Passing Nothing as the state means the caller cannot tell this call apart from
            ' others in the completion event or cancel it by its state object.
            Me.SetBookingScheduleViewDaysAsync(Username, Password, UserID, NumDays, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetBookingScheduleViewDaysAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NumDays As Integer, ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call only, and the same
            ' instance is reused for every later call of this operation.
            If (Me.SetBookingScheduleViewDaysOperationCompleted Is Nothing) Then
                ' The delegate targets the private handler below, which is what turns the
                ' base-class callback into the public Completed event.
                Me.SetBookingScheduleViewDaysOperationCompleted = AddressOf Me.OnSetBookingScheduleViewDaysOperationCompleted
            End If
            ' InvokeAsync returns at once and the delegate runs when the request finishes. A
            ' non-Nothing userState that is still tied to a pending call is rejected by the base
            ' class, so overlapping calls need distinct state objects.
            Me.InvokeAsync("SetBookingScheduleViewDays", New Object() {Username, Password, UserID, NumDays}, Me.SetBookingScheduleViewDaysOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished asynchronous call; arg is the completion record the base class
        ''' hands to the delegate.
        ''' </summary>
        Private Sub OnSetBookingScheduleViewDaysOperationCompleted(ByVal arg As Object)
            ' SetBookingScheduleViewDaysCompletedEvent is the hidden field Visual Basic generates
            ' for the SetBookingScheduleViewDaysCompleted event; when it is Nothing no handler is
            ' attached and the result, including any error, is dropped.
            If (Not (Me.SetBookingScheduleViewDaysCompletedEvent) Is Nothing) Then
                ' The cast matches what InvokeAsync passes to its callback; Results, Error,
                ' Cancelled and UserState are then forwarded unchanged.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the raw Results array along with Error and Cancelled, so they
                ' should check Error and Cancelled before reading the result, which sits at index
                ' 0 just as in the blocking call.
                RaiseEvent SetBookingScheduleViewDaysCompleted(Me, New SetBookingScheduleViewDaysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingAgents", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingAgents(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Three arguments only; for UserID 12 the array sent is {Username, Password, 12}.
            Dim results() As Object = Me.Invoke("GetBookingAgents", New Object() {Username, Password, UserID})
            ' A DataSet serializes its schema together with its data, so the reply can be cast
            ' straight to DataSet without separate table definitions; if element 0 is Nothing the
            ' cast passes Nothing through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingAgentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Delegates to the state-taking overload with Nothing, so such calls cannot be told
            ' apart by UserState in the completion event.
            Me.GetBookingAgentsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingAgentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Each operation owns its own delegate field, so this lazy set-up is independent of
            ' every other operation's.
            If (Me.GetBookingAgentsOperationCompleted Is Nothing) Then
                Me.GetBookingAgentsOperationCompleted = AddressOf Me.OnGetBookingAgentsOperationCompleted
            End If
            ' The userState given here comes back unchanged in the event's UserState, which is how
            ' a caller matches a completion to its request.
            Me.InvokeAsync("GetBookingAgents", New Object() {Username, Password, UserID}, Me.GetBookingAgentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same conversion as the other completion handlers, differing only in the event and
        ''' argument type it uses.
        ''' </summary>
        Private Sub OnGetBookingAgentsOperationCompleted(ByVal arg As Object)
            ' With no subscriber the finished call has no visible effect on the client beyond the
            ' request already sent.
            If (Not (Me.GetBookingAgentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation-specific argument type lets handlers of this event read a DataSet
                ' result instead of an untyped array.
                RaiseEvent GetBookingAgentsCompleted(Me, New GetBookingAgentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetContactsAgentsOnly", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContactsAgentsOnly(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' The method name string and the parameter order are the two things that must stay in
            ' step with the declaration above.
            Dim results() As Object = Me.Invoke("GetContactsAgentsOnly", New Object() {Username, Password, UserID})
            ' CType on a Nothing element yields Nothing rather than an empty DataSet, so callers
            ' that index Tables must allow for that case.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetContactsAgentsOnlyAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Convenience overload that supplies Nothing as the state object.
            Me.GetContactsAgentsOnlyAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetContactsAgentsOnlyAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' The delegate is created at most once per proxy instance for this operation and then
            ' reused.
            If (Me.GetContactsAgentsOnlyOperationCompleted Is Nothing) Then
                Me.GetContactsAgentsOnlyOperationCompleted = AddressOf Me.OnGetContactsAgentsOnlyOperationCompleted
            End If
            ' Control returns to the caller immediately; results arrive only through the
            ' GetContactsAgentsOnlyCompleted event.
            Me.InvokeAsync("GetContactsAgentsOnly", New Object() {Username, Password, UserID}, Me.GetContactsAgentsOnlyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContactsAgentsOnlyOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before building event arguments, so no allocation happens
            ' when nobody listens.
            If (Not (Me.GetContactsAgentsOnlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is forwarded rather than thrown, so a failed call reaches handlers as an
                ' event with Error set instead of an exception.
                RaiseEvent GetContactsAgentsOnlyCompleted(Me, New GetContactsAgentsOnlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ApprovePendingAgentBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ApprovePendingAgentBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean) As String
            ' Seven values in fixed order; for BookingID 501, PropertyID 9, BookingAgentID 3 and
            ' SendEmailToAgent True the array is {Username, Password, UserID, 501, 9, 3, True}.
            ' Integers and the Boolean are boxed into the Object array and serialized by their
            ' declared types.
            Dim results() As Object = Me.Invoke("ApprovePendingAgentBooking", New Object() {Username, Password, UserID, BookingID, PropertyID, BookingAgentID, SendEmailToAgent})
            ' The returned string is handed back as is; the proxy does not interpret its content.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ApprovePendingAgentBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean)
            ' Passes every argument through unchanged, adding Nothing as the state object.
            Me.ApprovePendingAgentBookingAsync(Username, Password, UserID, BookingID, PropertyID, BookingAgentID, SendEmailToAgent, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ApprovePendingAgentBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean, ByVal userState As Object)
            ' Lazy creation keeps the delegate allocation off every call after the first.
            If (Me.ApprovePendingAgentBookingOperationCompleted Is Nothing) Then
                Me.ApprovePendingAgentBookingOperationCompleted = AddressOf Me.OnApprovePendingAgentBookingOperationCompleted
            End If
            ' The argument array must mirror the one in the blocking version, since both target
            ' the same SOAP method metadata.
            Me.InvokeAsync("ApprovePendingAgentBooking", New Object() {Username, Password, UserID, BookingID, PropertyID, BookingAgentID, SendEmailToAgent}, Me.ApprovePendingAgentBookingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base-class completion record for an approve request and republishes it as
        ''' ApprovePendingAgentBookingCompleted.
        ''' </summary>
        Private Sub OnApprovePendingAgentBookingOperationCompleted(ByVal arg As Object)
            ' No handler attached means the outcome, including an Error, is discarded.
            If (Not (Me.ApprovePendingAgentBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed along so handlers can match this completion to the call that
                ' started it.
                RaiseEvent ApprovePendingAgentBookingCompleted(Me, New ApprovePendingAgentBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeletePendingAgentBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePendingAgentBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean) As String
            ' The argument list is identical to the approve operation's; only the method name
            ' string differs, so swapping the two strings would send the request to the other
            ' operation without any compile-time error.
            Dim results() As Object = Me.Invoke("DeletePendingAgentBooking", New Object() {Username, Password, UserID, BookingID, PropertyID, BookingAgentID, SendEmailToAgent})
            ' The string result is returned unchanged, exactly as for the approve call.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeletePendingAgentBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean)
            ' Convenience overload that supplies Nothing as the state object.
            Me.DeletePendingAgentBookingAsync(Username, Password, UserID, BookingID, PropertyID, BookingAgentID, SendEmailToAgent, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeletePendingAgentBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal BookingAgentID As Integer, ByVal SendEmailToAgent As Boolean, ByVal userState As Object)
            ' Created once per proxy instance for this operation and reused afterwards.
            If (Me.DeletePendingAgentBookingOperationCompleted Is Nothing) Then
                Me.DeletePendingAgentBookingOperationCompleted = AddressOf Me.OnDeletePendingAgentBookingOperationCompleted
            End If
            ' Same seven values in the same order as the blocking call, followed by the delegate
            ' and the caller's state.
            Me.InvokeAsync("DeletePendingAgentBooking", New Object() {Username, Password, UserID, BookingID, PropertyID, BookingAgentID, SendEmailToAgent}, Me.DeletePendingAgentBookingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of an asynchronous delete request.
        ''' </summary>
        Private Sub OnDeletePendingAgentBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePendingAgentBookingCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync supplying an InvokeCompletedEventArgs to its
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePendingAgentBookingCompleted(Me, New DeletePendingAgentBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DoesBookingAgentUsernameExist", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DoesBookingAgentUsernameExist(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AgentUsername As String, ByVal CurrentRowID As Integer) As Boolean
            ' Five values; for AgentUsername "agent1" and CurrentRowID 4 the array is {Username,
            ' Password, UserID, "agent1", 4}.
            Dim results() As Object = Me.Invoke("DoesBookingAgentUsernameExist", New Object() {Username, Password, UserID, AgentUsername, CurrentRowID})
            ' With Option Strict Off this CType unboxes the deserialized Boolean; a Nothing
            ' element would convert to False rather than fail.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DoesBookingAgentUsernameExistAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AgentUsername As String, ByVal CurrentRowID As Integer)
            ' Supplies Nothing as the state object.
            Me.DoesBookingAgentUsernameExistAsync(Username, Password, UserID, AgentUsername, CurrentRowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DoesBookingAgentUsernameExistAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AgentUsername As String, ByVal CurrentRowID As Integer, ByVal userState As Object)
            ' The delegate is built on first use and cached in its own field.
            If (Me.DoesBookingAgentUsernameExistOperationCompleted Is Nothing) Then
                Me.DoesBookingAgentUsernameExistOperationCompleted = AddressOf Me.OnDoesBookingAgentUsernameExistOperationCompleted
            End If
            ' The result is delivered only through the DoesBookingAgentUsernameExistCompleted
            ' event, never as a return value.
            Me.InvokeAsync("DoesBookingAgentUsernameExist", New Object() {Username, Password, UserID, AgentUsername, CurrentRowID}, Me.DoesBookingAgentUsernameExistOperationCompleted, userState)
        End Sub
        
        Private Sub OnDoesBookingAgentUsernameExistOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the Boolean answer is lost.
            If (Not (Me.DoesBookingAgentUsernameExistCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event argument is built from the raw Results array; the Boolean sits at
                ' index 0.
                RaiseEvent DoesBookingAgentUsernameExistCompleted(Me, New DoesBookingAgentUsernameExistCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBookingAgents", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookingAgents(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingAgents As System.Data.DataSet) As String
            ' The array stores a reference to the caller's DataSet, not a copy, so whatever the
            ' DataSet holds when the request is serialized is what is sent.
            Dim results() As Object = Me.Invoke("SaveBookingAgents", New Object() {Username, Password, UserID, dsBookingAgents})
            ' The string reply is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBookingAgentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingAgents As System.Data.DataSet)
            ' Supplies Nothing as the state object.
            Me.SaveBookingAgentsAsync(Username, Password, UserID, dsBookingAgents, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBookingAgentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsBookingAgents As System.Data.DataSet, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate for this operation.
            If (Me.SaveBookingAgentsOperationCompleted Is Nothing) Then
                Me.SaveBookingAgentsOperationCompleted = AddressOf Me.OnSaveBookingAgentsOperationCompleted
            End If
            ' The same DataSet reference is placed in the array here, so the caller's DataSet
            ' object is what gets serialized for the background request.
            Me.InvokeAsync("SaveBookingAgents", New Object() {Username, Password, UserID, dsBookingAgents}, Me.SaveBookingAgentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Republishes the completion of a background save as SaveBookingAgentsCompleted.
        ''' </summary>
        Private Sub OnSaveBookingAgentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBookingAgentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the result, so handlers must check them before
                ' using it.
                RaiseEvent SaveBookingAgentsCompleted(Me, New SaveBookingAgentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBookingAgent", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookingAgent(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingAgentsRowID As Integer, ByVal AgentUsername As String, ByVal AgentPassword As String, ByVal Locked As Integer, ByVal Discount As Integer, ByVal RequireMCApproval As Integer) As String
            ' Nine values in fixed order; for BookingAgentsRowID 4, Locked 1, Discount 10 and
            ' RequireMCApproval 0 the last five entries are {4, AgentUsername, AgentPassword, 1,
            ' 10, 0}. Locked, Discount and RequireMCApproval are Integers, so any value, not just
            ' 0 or 1, reaches the service unchanged.
            Dim results() As Object = Me.Invoke("SaveBookingAgent", New Object() {Username, Password, UserID, BookingAgentsRowID, AgentUsername, AgentPassword, Locked, Discount, RequireMCApproval})
            ' The string reply is passed straight back to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBookingAgentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingAgentsRowID As Integer, ByVal AgentUsername As String, ByVal AgentPassword As String, ByVal Locked As Integer, ByVal Discount As Integer, ByVal RequireMCApproval As Integer)
            ' Forwards all nine arguments and adds Nothing as the state object.
            Me.SaveBookingAgentAsync(Username, Password, UserID, BookingAgentsRowID, AgentUsername, AgentPassword, Locked, Discount, RequireMCApproval, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBookingAgentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingAgentsRowID As Integer, ByVal AgentUsername As String, ByVal AgentPassword As String, ByVal Locked As Integer, ByVal Discount As Integer, ByVal RequireMCApproval As Integer, ByVal userState As Object)
            ' Created on first use and kept for every later call of this operation.
            If (Me.SaveBookingAgentOperationCompleted Is Nothing) Then
                Me.SaveBookingAgentOperationCompleted = AddressOf Me.OnSaveBookingAgentOperationCompleted
            End If
            ' Argument order here must stay identical to the blocking version's array.
            Me.InvokeAsync("SaveBookingAgent", New Object() {Username, Password, UserID, BookingAgentsRowID, AgentUsername, AgentPassword, Locked, Discount, RequireMCApproval}, Me.SaveBookingAgentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of an asynchronous save of a single agent.
        ''' </summary>
        Private Sub OnSaveBookingAgentOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBookingAgentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets handlers match this completion to the request that started it.
                RaiseEvent SaveBookingAgentCompleted(Me, New SaveBookingAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AgentLogon", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AgentLogon(ByVal AgentUsername As String, ByVal AgentPassword As String, ByVal MCUserID As Integer) As strucAgentLogon
            ' The argument list starts with the agent's own credentials and MCUserID rather than
            ' the Username, Password and UserID trio most other operations in this class take; for
            ' MCUserID 7 the array is {AgentUsername, AgentPassword, 7}.
            Dim results() As Object = Me.Invoke("AgentLogon", New Object() {AgentUsername, AgentPassword, MCUserID})
            ' The reply element is deserialized into strucAgentLogon by the base class and then
            ' cast; a Nothing element passes through as Nothing.
            Return CType(results(0),strucAgentLogon)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AgentLogonAsync(ByVal AgentUsername As String, ByVal AgentPassword As String, ByVal MCUserID As Integer)
            ' Supplies Nothing as the state object.
            Me.AgentLogonAsync(AgentUsername, AgentPassword, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgentLogonAsync(ByVal AgentUsername As String, ByVal AgentPassword As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The delegate is built once per proxy instance for this operation.
            If (Me.AgentLogonOperationCompleted Is Nothing) Then
                Me.AgentLogonOperationCompleted = AddressOf Me.OnAgentLogonOperationCompleted
            End If
            ' The logon result arrives only through the AgentLogonCompleted event.
            Me.InvokeAsync("AgentLogon", New Object() {AgentUsername, AgentPassword, MCUserID}, Me.AgentLogonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Republishes the asynchronous logon completion as AgentLogonCompleted.
        ''' </summary>
        Private Sub OnAgentLogonOperationCompleted(ByVal arg As Object)
            If (Not (Me.AgentLogonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the raw Results array, with the strucAgentLogon value at index
                ' 0.
                RaiseEvent AgentLogonCompleted(Me, New AgentLogonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AgentRequiresBookingApproval", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AgentRequiresBookingApproval(ByVal AgentID As Integer) As Boolean
            ' The only operation here taking a single argument and no credentials; for AgentID 42
            ' the array sent is {42}.
            Dim results() As Object = Me.Invoke("AgentRequiresBookingApproval", New Object() {AgentID})
            ' A Nothing element would convert to False under this CType, the same as for the other
            ' Boolean operation.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AgentRequiresBookingApprovalAsync(ByVal AgentID As Integer)
            ' Supplies Nothing as the state object.
            Me.AgentRequiresBookingApprovalAsync(AgentID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgentRequiresBookingApprovalAsync(ByVal AgentID As Integer, ByVal userState As Object)
            ' Lazy one-time creation of this operation's completion delegate.
            If (Me.AgentRequiresBookingApprovalOperationCompleted Is Nothing) Then
                Me.AgentRequiresBookingApprovalOperationCompleted = AddressOf Me.OnAgentRequiresBookingApprovalOperationCompleted
            End If
            ' A one-element argument array, matching the single parameter of the blocking call.
            Me.InvokeAsync("AgentRequiresBookingApproval", New Object() {AgentID}, Me.AgentRequiresBookingApprovalOperationCompleted, userState)
        End Sub
        
        Private Sub OnAgentRequiresBookingApprovalOperationCompleted(ByVal arg As Object)
            If (Not (Me.AgentRequiresBookingApprovalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result sits at index 0 of the Results array passed along here.
                RaiseEvent AgentRequiresBookingApprovalCompleted(Me, New AgentRequiresBookingApprovalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportUpdateBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportUpdateBookings(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal ImportedBookingRef As String, ByVal Comments As String) As String
            ' Five values; for MCUserID 7, ImportedBookingRef "R1" and Comments "x" the array is
            ' {MCUsername, MCPassword, 7, "R1", "x"}.
            Dim results() As Object = Me.Invoke("ImportUpdateBookings", New Object() {MCUsername, MCPassword, MCUserID, ImportedBookingRef, Comments})
            ' The string reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportUpdateBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal ImportedBookingRef As String, ByVal Comments As String)
            ' Supplies Nothing as the state object.
            Me.ImportUpdateBookingsAsync(MCUsername, MCPassword, MCUserID, ImportedBookingRef, Comments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportUpdateBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal ImportedBookingRef As String, ByVal Comments As String, ByVal userState As Object)
            ' Created on the first asynchronous call and reused afterwards.
            If (Me.ImportUpdateBookingsOperationCompleted Is Nothing) Then
                Me.ImportUpdateBookingsOperationCompleted = AddressOf Me.OnImportUpdateBookingsOperationCompleted
            End If
            ' The argument order must match the blocking version's array exactly.
            Me.InvokeAsync("ImportUpdateBookings", New Object() {MCUsername, MCPassword, MCUserID, ImportedBookingRef, Comments}, Me.ImportUpdateBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportUpdateBookingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ImportUpdateBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is forwarded rather than thrown, so failures show up only through the
                ' event argument.
                RaiseEvent ImportUpdateBookingsCompleted(Me, New ImportUpdateBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportPropertyPlusBookingCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPropertyPlusBookingCategories(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal CategoryList() As String) As String
            ' CategoryList is placed as a single element of the Object array, so it travels as one
            ' parameter whose items become child elements, rather than being spread into separate
            ' arguments; {"A","B"} is sent as one list of two items.
            Dim results() As Object = Me.Invoke("ImportPropertyPlusBookingCategories", New Object() {MCUsername, MCPassword, MCUserID, CategoryList})
            ' The string reply is returned as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportPropertyPlusBookingCategoriesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal CategoryList() As String)
            ' Supplies Nothing as the state object.
            Me.ImportPropertyPlusBookingCategoriesAsync(MCUsername, MCPassword, MCUserID, CategoryList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportPropertyPlusBookingCategoriesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal CategoryList() As String, ByVal userState As Object)
            ' The delegate is built once per proxy instance for this operation.
            If (Me.ImportPropertyPlusBookingCategoriesOperationCompleted Is Nothing) Then
                Me.ImportPropertyPlusBookingCategoriesOperationCompleted = AddressOf Me.OnImportPropertyPlusBookingCategoriesOperationCompleted
            End If
            ' The array holds the caller's CategoryList reference, not a copy of its items.
            Me.InvokeAsync("ImportPropertyPlusBookingCategories", New Object() {MCUsername, MCPassword, MCUserID, CategoryList}, Me.ImportPropertyPlusBookingCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportPropertyPlusBookingCategoriesOperationCompleted(ByVal arg As Object)
            ' No handler means the result and any error from the import are discarded.
            If (Not (Me.ImportPropertyPlusBookingCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as is to the
                ' operation-specific event argument.
                RaiseEvent ImportPropertyPlusBookingCategoriesCompleted(Me, New ImportPropertyPlusBookingCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
