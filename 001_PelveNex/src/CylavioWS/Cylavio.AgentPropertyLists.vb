' Client-side SOAP calls for reading, updating and copying description sets, listing agents,
' suppliers and their property lists, and adding or deleting agent properties, each sent over HTTP
' through the inherited SoapHttpClientProtocol. Each blocking function passes its arguments to
' Invoke, waits for the reply and casts element 0 of the result array. For every operation, a
' short Async overload forwards to a full one with a Nothing userState. The full overload builds
' its callback delegate once, keeps it in an instance field and calls InvokeAsync. A private
' handler then turns the InvokeCompletedEventArgs into the operation's typed completed event.
' Every request carries the caller's Username and Password in the message body next to the numeric
' IDs.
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
        Public Overloads Sub UpdateDescriptionSetAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal SearchGridOverview As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean, ByVal Headline As String)
            ' Forwarding with a Nothing userState means the completed event reports UserState as
            ' Nothing, so handlers cannot use it to tell apart several such calls started at the
            ' same time.
            Me.UpdateDescriptionSetAsync(Username, Password, UserID, PropertyID, DescriptionSetID, SetName, DefaultSet, BulletTitle, B1, B2, B3, B4, B5, SearchGridOverview, PageTitle, MetaDescription, MetaKeywords, ShowContactForm, Headline, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDescriptionSetAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal SearchGridOverview As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean, ByVal Headline As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and stored in the instance
            ' field, so every later UpdateDescriptionSet call on this proxy reuses the same
            ' callback to OnUpdateDescriptionSetOperationCompleted instead of allocating a new
            ' one.
            If (Me.UpdateDescriptionSetOperationCompleted Is Nothing) Then
                Me.UpdateDescriptionSetOperationCompleted = AddressOf Me.OnUpdateDescriptionSetOperationCompleted
            End If
            ' InvokeAsync returns at once. The string must match the SOAP method name the class
            ' maps, and the 19 values must keep that method's parameter order because they are
            ' written by position into the wrapped request element. userState is not sent; it only
            ' tags the call locally.
            Me.InvokeAsync("UpdateDescriptionSet", New Object() {Username, Password, UserID, PropertyID, DescriptionSetID, SetName, DefaultSet, BulletTitle, B1, B2, B3, B4, B5, SearchGridOverview, PageTitle, MetaDescription, MetaKeywords, ShowContactForm, Headline}, Me.UpdateDescriptionSetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the request finishes, with an InvokeCompletedEventArgs
        ''' passed as Object. The library posts this through the synchronization context captured
        ''' when the call started, so in a UI application the event is raised on the starting
        ''' thread.
        ''' </summary>
        Private Sub OnUpdateDescriptionSetOperationCompleted(ByVal arg As Object)
            ' UpdateDescriptionSetCompletedEvent is the hidden backing delegate Visual Basic
            ' creates for the UpdateDescriptionSetCompleted event. When no handler is attached,
            ' the outcome, including any Error, is dropped without notice.
            If (Not (Me.UpdateDescriptionSetCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class always handing this callback an
                ' InvokeCompletedEventArgs; a different type would throw InvalidCastException
                ' here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as received, and Me is the
                ' sender, so one handler can serve several proxy instances.
                RaiseEvent UpdateDescriptionSetCompleted(Me, New UpdateDescriptionSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDescriptionSetNames", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDescriptionSetNames(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response arrives, and a SOAP fault
            ' surfaces as a SoapException thrown from here. No error handling exists in this
            ' method, so callers must catch it.
            Dim results() As Object = Me.Invoke("GetDescriptionSetNames", New Object() {Username, Password, UserID, PropertyID})
            ' With the wrapped parameter style the return value is element 0 of the results array.
            ' The DataSet is rebuilt from the response XML; if that element is Nothing, Nothing is
            ' returned.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDescriptionSetNamesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer)
            ' Same Nothing-userState forwarding as the other short overloads; use the full
            ' overload when the call must later be matched or cancelled.
            Me.GetDescriptionSetNamesAsync(Username, Password, UserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDescriptionSetNamesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Built once per proxy instance and shared by every asynchronous
            ' GetDescriptionSetNames call, whatever userState each call uses.
            If (Me.GetDescriptionSetNamesOperationCompleted Is Nothing) Then
                Me.GetDescriptionSetNamesOperationCompleted = AddressOf Me.OnGetDescriptionSetNamesOperationCompleted
            End If
            ' A non-Nothing userState identifies this pending call; passing it to the inherited
            ' CancelAsync aborts the request, and the completed event then reports Cancelled as
            ' True.
            Me.InvokeAsync("GetDescriptionSetNames", New Object() {Username, Password, UserID, PropertyID}, Me.GetDescriptionSetNamesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDescriptionSetNamesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to GetDescriptionSetNamesCompleted, the returned DataSet and
            ' any error are discarded.
            If (Not (Me.GetDescriptionSetNamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error and Cancelled before reading the result, since all
                ' three values come straight from the finished request.
                RaiseEvent GetDescriptionSetNamesCompleted(Me, New GetDescriptionSetNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDescriptionSet", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDescriptionSet(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer) As System.Data.DataSet
            ' Sends DescriptionSetID together with PropertyID and UserID; all three are plain
            ' integers and are not checked locally, so zero or negative values reach the service
            ' unchanged.
            Dim results() As Object = Me.Invoke("GetDescriptionSet", New Object() {Username, Password, UserID, PropertyID, DescriptionSetID})
            ' Element 0 is the single returned DataSet; the cast does not inspect its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDescriptionSetAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer)
            ' Nothing is forwarded as userState, so this call cannot be singled out for
            ' cancellation.
            Me.GetDescriptionSetAsync(Username, Password, UserID, PropertyID, DescriptionSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDescriptionSetAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer, ByVal userState As Object)
            ' Lazily stores the callback so repeated GetDescriptionSet calls share one delegate.
            If (Me.GetDescriptionSetOperationCompleted Is Nothing) Then
                Me.GetDescriptionSetOperationCompleted = AddressOf Me.OnGetDescriptionSetOperationCompleted
            End If
            ' The five values follow the synchronous GetDescriptionSet parameter order; reordering
            ' them would send IDs under the wrong element names.
            Me.InvokeAsync("GetDescriptionSet", New Object() {Username, Password, UserID, PropertyID, DescriptionSetID}, Me.GetDescriptionSetOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDescriptionSetOperationCompleted(ByVal arg As Object)
            ' With no handler on GetDescriptionSetCompleted, the finished call has no visible
            ' effect.
            If (Not (Me.GetDescriptionSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDescriptionSetCompleted(Me, New GetDescriptionSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDescriptionSets", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDescriptionSets(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Unlike the single-set calls, only UserID is sent, with no PropertyID or
            ' DescriptionSetID, so any scoping of the returned sets happens on the service side.
            Dim results() As Object = Me.Invoke("GetDescriptionSets", New Object() {Username, Password, UserID})
            ' Returns element 0 cast to DataSet, or Nothing if the response held none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDescriptionSetsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with userState Nothing.
            Me.GetDescriptionSetsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDescriptionSetsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Created on first use, then reused for every GetDescriptionSets call on this
            ' instance.
            If (Me.GetDescriptionSetsOperationCompleted Is Nothing) Then
                Me.GetDescriptionSetsOperationCompleted = AddressOf Me.OnGetDescriptionSetsOperationCompleted
            End If
            ' Three-value array matching the three parameters of GetDescriptionSets, in the same
            ' order.
            Me.InvokeAsync("GetDescriptionSets", New Object() {Username, Password, UserID}, Me.GetDescriptionSetsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDescriptionSetsOperationCompleted(ByVal arg As Object)
            ' Raises GetDescriptionSetsCompleted only when a handler is attached; otherwise the
            ' result is ignored.
            If (Not (Me.GetDescriptionSetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDescriptionSetsCompleted(Me, New GetDescriptionSetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CopyDescriptionSetForAgent", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CopyDescriptionSetForAgent(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer) As Integer
            ' The reply carries an Integer rather than a DataSet; what that number means is
            ' decided by the service, not by this proxy.
            Dim results() As Object = Me.Invoke("CopyDescriptionSetForAgent", New Object() {Username, Password, UserID, PropertyID, DescriptionSetID})
            ' CType from Object to Integer unboxes the deserialized value. If element 0 were
            ' Nothing, CType would yield 0 rather than throw, so a 0 result cannot be told apart
            ' from a missing one here.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CopyDescriptionSetForAgentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer)
            ' Nothing userState; the completed event will report UserState as Nothing.
            Me.CopyDescriptionSetForAgentAsync(Username, Password, UserID, PropertyID, DescriptionSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CopyDescriptionSetForAgentAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer, ByVal userState As Object)
            If (Me.CopyDescriptionSetForAgentOperationCompleted Is Nothing) Then
                Me.CopyDescriptionSetForAgentOperationCompleted = AddressOf Me.OnCopyDescriptionSetForAgentOperationCompleted
            End If
            ' Same parameter set and order as the synchronous CopyDescriptionSetForAgent, posted
            ' without blocking.
            Me.InvokeAsync("CopyDescriptionSetForAgent", New Object() {Username, Password, UserID, PropertyID, DescriptionSetID}, Me.CopyDescriptionSetForAgentOperationCompleted, userState)
        End Sub
        
        Private Sub OnCopyDescriptionSetForAgentOperationCompleted(ByVal arg As Object)
            If (Not (Me.CopyDescriptionSetForAgentCompletedEvent) Is Nothing) Then
                ' The Integer result reaches the handler through the Results array wrapped by
                ' CopyDescriptionSetForAgentCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CopyDescriptionSetForAgentCompleted(Me, New CopyDescriptionSetForAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetSuperSiteAgents", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSuperSiteAgents(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal GetBookingCategoriesDS As Boolean) As System.Data.DataSet
            ' The Boolean GetBookingCategoriesDS is sent as an ordinary request value; this proxy
            ' does not change what it asks for based on it, so any difference in the returned
            ' DataSet comes from the service.
            Dim results() As Object = Me.Invoke("GetSuperSiteAgents", New Object() {Username, Password, MCUserID, GetBookingCategoriesDS})
            ' Whatever tables the service puts in the DataSet are returned as one object.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSuperSiteAgentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal GetBookingCategoriesDS As Boolean)
            ' Forwards with userState Nothing, keeping the Boolean flag as given.
            Me.GetSuperSiteAgentsAsync(Username, Password, MCUserID, GetBookingCategoriesDS, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSuperSiteAgentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal GetBookingCategoriesDS As Boolean, ByVal userState As Object)
            If (Me.GetSuperSiteAgentsOperationCompleted Is Nothing) Then
                Me.GetSuperSiteAgentsOperationCompleted = AddressOf Me.OnGetSuperSiteAgentsOperationCompleted
            End If
            ' InvokeAsync posts the four values and returns; the result arrives later through
            ' OnGetSuperSiteAgentsOperationCompleted.
            Me.InvokeAsync("GetSuperSiteAgents", New Object() {Username, Password, MCUserID, GetBookingCategoriesDS}, Me.GetSuperSiteAgentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSuperSiteAgentsOperationCompleted(ByVal arg As Object)
            ' No subscriber to GetSuperSiteAgentsCompleted means the response and any fault are
            ' discarded.
            If (Not (Me.GetSuperSiteAgentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSuperSiteAgentsCompleted(Me, New GetSuperSiteAgentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingAgentPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetBookingAgentPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As System.Data.DataSet
            ' Takes both MCUserID and AgentUserID, in that order; swapping the two integers would
            ' still compile but send each ID under the other's name.
            Dim results() As Object = Me.Invoke("GetBookingAgentPropertyList", New Object() {Username, Password, MCUserID, AgentUserID})
            ' Cast of element 0 to DataSet; Nothing passes through unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingAgentPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer)
            ' Forwards with userState Nothing.
            Me.GetBookingAgentPropertyListAsync(Username, Password, MCUserID, AgentUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingAgentPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal userState As Object)
            If (Me.GetBookingAgentPropertyListOperationCompleted Is Nothing) Then
                Me.GetBookingAgentPropertyListOperationCompleted = AddressOf Me.OnGetBookingAgentPropertyListOperationCompleted
            End If
            ' The async request uses the same four values, in the same order, as the blocking
            ' GetBookingAgentPropertyList.
            Me.InvokeAsync("GetBookingAgentPropertyList", New Object() {Username, Password, MCUserID, AgentUserID}, Me.GetBookingAgentPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingAgentPropertyListOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached to
            ' GetBookingAgentPropertyListCompleted.
            If (Not (Me.GetBookingAgentPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBookingAgentPropertyListCompleted(Me, New GetBookingAgentPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetSupplierPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSupplierPropertyList(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer, ByVal SupplierUserID As Integer) As System.Data.DataSet
            ' Here AgentUserID comes first and SupplierUserID second, unlike the MCUserID-first
            ' lists above; the order must match this method's parameters.
            Dim results() As Object = Me.Invoke("GetSupplierPropertyList", New Object() {Username, Password, AgentUserID, SupplierUserID})
            ' Returns the supplier property DataSet from element 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSupplierPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer, ByVal SupplierUserID As Integer)
            ' Forwards with userState Nothing.
            Me.GetSupplierPropertyListAsync(Username, Password, AgentUserID, SupplierUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSupplierPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer, ByVal SupplierUserID As Integer, ByVal userState As Object)
            If (Me.GetSupplierPropertyListOperationCompleted Is Nothing) Then
                Me.GetSupplierPropertyListOperationCompleted = AddressOf Me.OnGetSupplierPropertyListOperationCompleted
            End If
            ' Posts the request without blocking; results arrive through
            ' OnGetSupplierPropertyListOperationCompleted.
            Me.InvokeAsync("GetSupplierPropertyList", New Object() {Username, Password, AgentUserID, SupplierUserID}, Me.GetSupplierPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSupplierPropertyListOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to GetSupplierPropertyListCompleted, the outcome is dropped.
            If (Not (Me.GetSupplierPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSupplierPropertyListCompleted(Me, New GetSupplierPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetSupplierList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSupplierList(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer) As System.Data.DataSet
            ' Only AgentUserID identifies the request besides the credentials.
            Dim results() As Object = Me.Invoke("GetSupplierList", New Object() {Username, Password, AgentUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSupplierListAsync(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer)
            ' Forwards with userState Nothing.
            Me.GetSupplierListAsync(Username, Password, AgentUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSupplierListAsync(ByVal Username As String, ByVal Password As String, ByVal AgentUserID As Integer, ByVal userState As Object)
            If (Me.GetSupplierListOperationCompleted Is Nothing) Then
                Me.GetSupplierListOperationCompleted = AddressOf Me.OnGetSupplierListOperationCompleted
            End If
            ' Three-value array in the same order as the synchronous GetSupplierList.
            Me.InvokeAsync("GetSupplierList", New Object() {Username, Password, AgentUserID}, Me.GetSupplierListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSupplierListOperationCompleted(ByVal arg As Object)
            ' The handler check means an unobserved GetSupplierList call has no visible result or
            ' error.
            If (Not (Me.GetSupplierListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSupplierListCompleted(Me, New GetSupplierListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingAgentList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetBookingAgentList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Sends MCUserID alone as the identifying value, so the returned agents depend only on
            ' that ID and the credentials.
            Dim results() As Object = Me.Invoke("GetBookingAgentList", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingAgentListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Forwards with userState Nothing.
            Me.GetBookingAgentListAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingAgentListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetBookingAgentListOperationCompleted Is Nothing) Then
                Me.GetBookingAgentListOperationCompleted = AddressOf Me.OnGetBookingAgentListOperationCompleted
            End If
            ' Starts the request and returns at once; completion is reported through
            ' GetBookingAgentListCompleted.
            Me.InvokeAsync("GetBookingAgentList", New Object() {Username, Password, MCUserID}, Me.GetBookingAgentListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingAgentListOperationCompleted(ByVal arg As Object)
            ' An unhandled completion, including a fault, is dropped silently.
            If (Not (Me.GetBookingAgentListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBookingAgentListCompleted(Me, New GetBookingAgentListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetAddAgentPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAddAgentPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As System.Data.DataSet
            ' Same MCUserID, AgentUserID order as GetBookingAgentPropertyList, but a different
            ' SOAP operation, so the two lists can differ.
            Dim results() As Object = Me.Invoke("GetAddAgentPropertyList", New Object() {Username, Password, MCUserID, AgentUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAddAgentPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer)
            ' Forwards with userState Nothing.
            Me.GetAddAgentPropertyListAsync(Username, Password, MCUserID, AgentUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAddAgentPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal userState As Object)
            If (Me.GetAddAgentPropertyListOperationCompleted Is Nothing) Then
                Me.GetAddAgentPropertyListOperationCompleted = AddressOf Me.OnGetAddAgentPropertyListOperationCompleted
            End If
            ' The four values are posted under the GetAddAgentPropertyList operation name, which
            ' must match the mapped SOAP method exactly.
            Me.InvokeAsync("GetAddAgentPropertyList", New Object() {Username, Password, MCUserID, AgentUserID}, Me.GetAddAgentPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAddAgentPropertyListOperationCompleted(ByVal arg As Object)
            ' Raises GetAddAgentPropertyListCompleted only when a handler is attached.
            If (Not (Me.GetAddAgentPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAddAgentPropertyListCompleted(Me, New GetAddAgentPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddAgentProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AddAgentProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal dsPropertyList As System.Data.DataSet) As String
            ' The caller's DataSet is serialized into the SOAP body as XML along with the two IDs,
            ' so its tables and rows travel to the service as they are when Invoke runs.
            Dim results() As Object = Me.Invoke("AddAgentProperty", New Object() {Username, Password, MCUserID, AgentUserID, dsPropertyList})
            ' The String reply is returned as is; CType of a Nothing element gives Nothing, so
            ' callers should allow for a Nothing result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddAgentPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal dsPropertyList As System.Data.DataSet)
            ' Forwards with userState Nothing; the DataSet is serialized later, when the request
            ' is written.
            Me.AddAgentPropertyAsync(Username, Password, MCUserID, AgentUserID, dsPropertyList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddAgentPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal dsPropertyList As System.Data.DataSet, ByVal userState As Object)
            If (Me.AddAgentPropertyOperationCompleted Is Nothing) Then
                Me.AddAgentPropertyOperationCompleted = AddressOf Me.OnAddAgentPropertyOperationCompleted
            End If
            ' The DataSet is read when the request is serialized, so changing it before completion
            ' may change what is sent.
            Me.InvokeAsync("AddAgentProperty", New Object() {Username, Password, MCUserID, AgentUserID, dsPropertyList}, Me.AddAgentPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddAgentPropertyOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to AddAgentPropertyCompleted, the String result and any error
            ' are lost.
            If (Not (Me.AddAgentPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddAgentPropertyCompleted(Me, New AddAgentPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteAgentProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteAgentProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal RowID As Integer, ByVal PropertyID As Integer) As String
            ' Both RowID and PropertyID are sent; the proxy does not check that they refer to the
            ' same record, which is left to the service.
            Dim results() As Object = Me.Invoke("DeleteAgentProperty", New Object() {Username, Password, MCUserID, AgentUserID, RowID, PropertyID})
            ' Returns the String from element 0, Nothing if the reply held none.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteAgentPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal RowID As Integer, ByVal PropertyID As Integer)
            ' Forwards with userState Nothing.
            Me.DeleteAgentPropertyAsync(Username, Password, MCUserID, AgentUserID, RowID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteAgentPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal RowID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.DeleteAgentPropertyOperationCompleted Is Nothing) Then
                Me.DeleteAgentPropertyOperationCompleted = AddressOf Me.OnDeleteAgentPropertyOperationCompleted
            End If
            ' Six values posted in the synchronous DeleteAgentProperty parameter order; RowID must
            ' stay before PropertyID.
            Me.InvokeAsync("DeleteAgentProperty", New Object() {Username, Password, MCUserID, AgentUserID, RowID, PropertyID}, Me.DeleteAgentPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteAgentPropertyOperationCompleted(ByVal arg As Object)
            ' When no handler is attached to DeleteAgentPropertyCompleted, the delete's String
            ' reply and any fault are discarded.
            If (Not (Me.DeleteAgentPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the String reply to the handler, while Error and Cancelled
                ' describe how the request ended.
                RaiseEvent DeleteAgentPropertyCompleted(Me, New DeleteAgentPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
