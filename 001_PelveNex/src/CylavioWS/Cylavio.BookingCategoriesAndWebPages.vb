' Client proxy for a SOAP web service that exposes twelve remote operations, each as a blocking
' call and as an event-based asynchronous call. The operations cover default booking categories,
' property templates and descriptions, custom web pages and booking schedule days. A blocking call
' packs its arguments into an object array and passes it to the inherited
' SoapHttpClientProtocol.Invoke, which sends a wrapped, literal document message; the call then
' casts the first returned element to the declared type. An asynchronous call creates its
' operation's completion delegate once, stores it in a field and hands it to InvokeAsync, and that
' delegate re-raises the outcome through a typed Completed event. Username and Password are
' ordinary message parameters, so every call must supply them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDefaultBookingCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultBookingCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Invoke maps array elements to the request's child elements by position, so the order
            ' here (Username, Password, UserID) must match the signature. A SOAP fault from the
            ' server is thrown from Invoke as a SoapException, and a transport failure as a
            ' WebException.
            Dim results() As Object = Me.Invoke("GetDefaultBookingCategories", New Object() {Username, Password, UserID})
            ' Invoke returns the response values as an array whose element 0 is the operation's
            ' return value; if that element is Nothing, the cast passes Nothing through to the
            ' caller.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDefaultBookingCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Passing Nothing as the state leaves the completion handler no way to tell this call
            ' from other untagged calls, and CancelAsync cannot target it.
            Me.GetDefaultBookingCategoriesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDefaultBookingCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and kept in the field, so
            ' later calls on the same proxy reuse it instead of allocating a new one each time.
            If (Me.GetDefaultBookingCategoriesOperationCompleted Is Nothing) Then
                Me.GetDefaultBookingCategoriesOperationCompleted = AddressOf Me.OnGetDefaultBookingCategoriesOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the stored delegate with an
            ' InvokeCompletedEventArgs. A non-null userState must be unique among the calls still
            ' pending on this proxy, or InvokeAsync throws an ArgumentException.
            Me.InvokeAsync("GetDefaultBookingCategories", New Object() {Username, Password, UserID}, Me.GetDefaultBookingCategoriesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each asynchronous GetDefaultBookingCategories request, whether it
        ''' succeeded, failed or was cancelled. The completion is raised through the asynchronous
        ''' operation captured when the call started, so a UI caller gets it back on its own thread.
        ''' </summary>
        Private Sub OnGetDefaultBookingCategoriesOperationCompleted(ByVal arg As Object)
            ' The name ending in Event is the backing delegate that VB generates for the event
            ' declared below. When nobody has subscribed, the check skips building event arguments
            ' and the result is simply dropped.
            If (Not (Me.GetDefaultBookingCategoriesCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing an InvokeCompletedEventArgs to the
                ' callback; any other object would raise an InvalidCastException on the completion
                ' thread.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed argument
                ' object. Handlers should test Error and Cancelled before reading the result,
                ' because a failed or cancelled call carries no usable DataSet.
                RaiseEvent GetDefaultBookingCategoriesCompleted(Me, New GetDefaultBookingCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveDefaultBookingCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveDefaultBookingCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet is written into the request through its own XML serialization, so its
            ' tables and rows travel inside the message. The four elements go in the order
            ' Username, Password, UserID, ds.
            Dim results() As Object = Me.Invoke("SaveDefaultBookingCategories", New Object() {Username, Password, UserID, ds})
            ' The reply string is returned unchanged; this proxy attaches no meaning to it, so the
            ' caller must interpret any status text it carries.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveDefaultBookingCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with a Nothing state, so two untagged saves in flight cannot be told apart
            ' when their completion events arrive.
            Me.SaveDefaultBookingCategoriesAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveDefaultBookingCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Created lazily like every other operation's delegate; because the field is per
            ' instance, two proxy objects never share a completion delegate.
            If (Me.SaveDefaultBookingCategoriesOperationCompleted Is Nothing) Then
                Me.SaveDefaultBookingCategoriesOperationCompleted = AddressOf Me.OnSaveDefaultBookingCategoriesOperationCompleted
            End If
            ' Uses the same array order as the blocking SaveDefaultBookingCategories, so both
            ' forms produce an identical request message.
            Me.InvokeAsync("SaveDefaultBookingCategories", New Object() {Username, Password, UserID, ds}, Me.SaveDefaultBookingCategoriesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion path is the same as for the other operations; only the event and its
        ''' argument type differ.
        ''' </summary>
        Private Sub OnSaveDefaultBookingCategoriesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, a fire-and-forget save still reaches the server, but its
            ' reply string and any error are discarded here.
            If (Not (Me.SaveDefaultBookingCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler receives the server's reply string through the typed argument object;
                ' a transport or SOAP failure shows up in Error instead of as a thrown exception.
                RaiseEvent SaveDefaultBookingCategoriesCompleted(Me, New SaveDefaultBookingCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDefaultBookingCategoryID", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultBookingCategoryID(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BT As enumDefaultBookingCategories, ByVal SupersiteAgentUserID As Integer) As Integer
            ' BT is an enumDefaultBookingCategories value, and XmlSerializer writes an enum by its
            ' member name. Renaming a member on either side therefore breaks the call even when
            ' the numeric value stays the same. SupersiteAgentUserID goes as the fifth element.
            Dim results() As Object = Me.Invoke("GetDefaultBookingCategoryID", New Object() {Username, Password, UserID, BT, SupersiteAgentUserID})
            ' CType turns Nothing into 0 for an Integer, so an empty return element is
            ' indistinguishable from an ID of 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDefaultBookingCategoryIDAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BT As enumDefaultBookingCategories, ByVal SupersiteAgentUserID As Integer)
            ' The five operation arguments are forwarded unchanged, with Nothing appended as the
            ' state.
            Me.GetDefaultBookingCategoryIDAsync(Username, Password, UserID, BT, SupersiteAgentUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDefaultBookingCategoryIDAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BT As enumDefaultBookingCategories, ByVal SupersiteAgentUserID As Integer, ByVal userState As Object)
            ' Only the first asynchronous category-ID lookup on this proxy creates the delegate;
            ' later lookups find it already set.
            If (Me.GetDefaultBookingCategoryIDOperationCompleted Is Nothing) Then
                Me.GetDefaultBookingCategoryIDOperationCompleted = AddressOf Me.OnGetDefaultBookingCategoryIDOperationCompleted
            End If
            ' The array must stay in step with the blocking GetDefaultBookingCategoryID; the enum
            ' is serialized by member name here as well.
            Me.InvokeAsync("GetDefaultBookingCategoryID", New Object() {Username, Password, UserID, BT, SupersiteAgentUserID}, Me.GetDefaultBookingCategoryIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped completion callback into the strongly typed
        ''' GetDefaultBookingCategoryIDCompleted event.
        ''' </summary>
        Private Sub OnGetDefaultBookingCategoryIDOperationCompleted(ByVal arg As Object)
            ' The backing field is read once; if a handler is removed from another thread after
            ' this test, the following RaiseEvent finds no handler and does nothing.
            If (Not (Me.GetDefaultBookingCategoryIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The integer result travels inside Results; a handler reading it after a failed
                ' call gets no meaningful ID, so Error should be tested first.
                RaiseEvent GetDefaultBookingCategoryIDCompleted(Me, New GetDefaultBookingCategoryIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyTemplateList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyTemplateList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Only the identifying triple Username, Password and UserID is sent, the same shape as
            ' GetDefaultBookingCategories and GetBookingScheduleViewDays.
            Dim results() As Object = Me.Invoke("GetPropertyTemplateList", New Object() {Username, Password, UserID})
            ' The DataSet comes back from the deserializer as a new object owned by the caller;
            ' the proxy keeps no reference to it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyTemplateListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing state, so any number of untagged template-list requests may
            ' be pending at once.
            Me.GetPropertyTemplateListAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyTemplateListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Reuses the delegate stored by an earlier call when there is one.
            If (Me.GetPropertyTemplateListOperationCompleted Is Nothing) Then
                Me.GetPropertyTemplateListOperationCompleted = AddressOf Me.OnGetPropertyTemplateListOperationCompleted
            End If
            ' The state object is returned unchanged in the completion event's UserState, which
            ' lets a caller match each reply to its own request.
            Me.InvokeAsync("GetPropertyTemplateList", New Object() {Username, Password, UserID}, Me.GetPropertyTemplateListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome of GetPropertyTemplateListAsync and forwards it only when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnGetPropertyTemplateListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyTemplateListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet result is wrapped in GetPropertyTemplateListCompletedEventArgs
                ' together with any error and the cancelled flag.
                RaiseEvent GetPropertyTemplateListCompleted(Me, New GetPropertyTemplateListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ResetDescriptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResetDescriptions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal DestinationSetID As Integer) As String
            ' Of the six arguments, the last four are Integers, so swapping SourcePropertyID and
            ' DestinationPropertyID compiles without complaint but sends the IDs in the wrong
            ' elements. For example, arguments (…, 5, 9, 2) send source 5, destination 9 and set
            ' 2.
            Dim results() As Object = Me.Invoke("ResetDescriptions", New Object() {Username, Password, UserID, SourcePropertyID, DestinationPropertyID, DestinationSetID})
            ' The result is whatever text the server sends back; nothing here checks it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ResetDescriptionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal DestinationSetID As Integer)
            ' The untagged form cannot be cancelled individually, because CancelAsync locates a
            ' pending call by its state object.
            Me.ResetDescriptionsAsync(Username, Password, UserID, SourcePropertyID, DestinationPropertyID, DestinationSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ResetDescriptionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal DestinationSetID As Integer, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for ResetDescriptions.
            If (Me.ResetDescriptionsOperationCompleted Is Nothing) Then
                Me.ResetDescriptionsOperationCompleted = AddressOf Me.OnResetDescriptionsOperationCompleted
            End If
            ' Uses the same positional order as the blocking form, so the three Integer IDs must
            ' be kept in step there too.
            Me.InvokeAsync("ResetDescriptions", New Object() {Username, Password, UserID, SourcePropertyID, DestinationPropertyID, DestinationSetID}, Me.ResetDescriptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnResetDescriptionsOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the outcome of the reset, including any error, is
            ' silently lost.
            If (Not (Me.ResetDescriptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ResetDescriptionsCompletedEventArgs carries the reply string or the error, plus
                ' the caller's state.
                RaiseEvent ResetDescriptionsCompleted(Me, New ResetDescriptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportDescriptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportDescriptions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal SourceMCSet As Boolean, ByVal DestinationMCSet As Boolean, ByVal CreateNewDestinationSet As Boolean, ByVal AdminOnly As Boolean) As String
            ' Nine arguments, four of them adjacent Booleans (SourceMCSet, DestinationMCSet,
            ' CreateNewDestinationSet, AdminOnly). Their order decides which flag the server
            ' reads, and a transposition goes unnoticed by the compiler.
            Dim results() As Object = Me.Invoke("ImportDescriptions", New Object() {Username, Password, UserID, SourcePropertyID, DestinationPropertyID, SourceMCSet, DestinationMCSet, CreateNewDestinationSet, AdminOnly})
            ' The reply string is passed back as received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportDescriptionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal SourceMCSet As Boolean, ByVal DestinationMCSet As Boolean, ByVal CreateNewDestinationSet As Boolean, ByVal AdminOnly As Boolean)
            ' Appends Nothing as the tenth argument so both overloads share a single
            ' implementation.
            Me.ImportDescriptionsAsync(Username, Password, UserID, SourcePropertyID, DestinationPropertyID, SourceMCSet, DestinationMCSet, CreateNewDestinationSet, AdminOnly, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportDescriptionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal SourceMCSet As Boolean, ByVal DestinationMCSet As Boolean, ByVal CreateNewDestinationSet As Boolean, ByVal AdminOnly As Boolean, ByVal userState As Object)
            ' Only the first asynchronous import creates the delegate.
            If (Me.ImportDescriptionsOperationCompleted Is Nothing) Then
                Me.ImportDescriptionsOperationCompleted = AddressOf Me.OnImportDescriptionsOperationCompleted
            End If
            ' The array mirrors the blocking ImportDescriptions element for element; a change to
            ' one must be made to the other.
            Me.InvokeAsync("ImportDescriptions", New Object() {Username, Password, UserID, SourcePropertyID, DestinationPropertyID, SourceMCSet, DestinationMCSet, CreateNewDestinationSet, AdminOnly}, Me.ImportDescriptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportDescriptionsOperationCompleted(ByVal arg As Object)
            ' The event backing field decides whether the completion is surfaced at all.
            If (Not (Me.ImportDescriptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The import result string, error, cancelled flag and state are handed to
                ' ImportDescriptionsCompleted subscribers.
                RaiseEvent ImportDescriptionsCompleted(Me, New ImportDescriptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCustomWebPages", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomWebPages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NamesOnly As Boolean) As System.Data.DataSet
            ' NamesOnly is sent as a plain Boolean element; how it shapes the returned DataSet is
            ' decided entirely by the server.
            Dim results() As Object = Me.Invoke("GetCustomWebPages", New Object() {Username, Password, UserID, NamesOnly})
            ' The cast assumes the response deserialized as a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCustomWebPagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NamesOnly As Boolean)
            ' Forwards the four arguments and a Nothing state.
            Me.GetCustomWebPagesAsync(Username, Password, UserID, NamesOnly, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCustomWebPagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NamesOnly As Boolean, ByVal userState As Object)
            ' Sets up the delegate that links InvokeAsync back to GetCustomWebPagesCompleted.
            If (Me.GetCustomWebPagesOperationCompleted Is Nothing) Then
                Me.GetCustomWebPagesOperationCompleted = AddressOf Me.OnGetCustomWebPagesOperationCompleted
            End If
            ' The NamesOnly flag keeps its fourth position, as in the blocking call.
            Me.InvokeAsync("GetCustomWebPages", New Object() {Username, Password, UserID, NamesOnly}, Me.GetCustomWebPagesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomWebPagesOperationCompleted(ByVal arg As Object)
            ' Skipped when there are no subscribers, so an unobserved page-list request only costs
            ' the round trip.
            If (Not (Me.GetCustomWebPagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the page DataSet from the typed argument object once Error is
                ' Nothing.
                RaiseEvent GetCustomWebPagesCompleted(Me, New GetCustomWebPagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddCustomWebPage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddCustomWebPage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PageName As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String) As Integer
            ' The four page fields go after the identifying triple in the order name, title, meta
            ' description, meta keywords; all are Strings, so the compiler cannot catch a
            ' transposition.
            Dim results() As Object = Me.Invoke("AddCustomWebPage", New Object() {Username, Password, UserID, PageName, PageTitle, MetaDescription, MetaKeywords})
            ' Unlike the other page operations, this one returns an Integer; a Nothing response
            ' element becomes 0 through the cast.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddCustomWebPageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PageName As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String)
            ' Forwards with no state object.
            Me.AddCustomWebPageAsync(Username, Password, UserID, PageName, PageTitle, MetaDescription, MetaKeywords, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddCustomWebPageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PageName As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal userState As Object)
            ' Lazily creates this operation's completion delegate.
            If (Me.AddCustomWebPageOperationCompleted Is Nothing) Then
                Me.AddCustomWebPageOperationCompleted = AddressOf Me.OnAddCustomWebPageOperationCompleted
            End If
            ' Same seven-element array as the blocking AddCustomWebPage, followed by the delegate
            ' and the caller's state.
            Me.InvokeAsync("AddCustomWebPage", New Object() {Username, Password, UserID, PageName, PageTitle, MetaDescription, MetaKeywords}, Me.AddCustomWebPageOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddCustomWebPageOperationCompleted(ByVal arg As Object)
            ' Without a handler the Integer result is dropped.
            If (Not (Me.AddCustomWebPageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply is carried in Results and exposed through
                ' AddCustomWebPageCompletedEventArgs.
                RaiseEvent AddCustomWebPageCompleted(Me, New AddCustomWebPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCustomWebPages", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCustomWebPages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPages As System.Data.DataSet) As String
            ' Sends a whole DataSet of pages in one message, unlike SaveCustomWebPage, which sends
            ' the fields of a single page.
            Dim results() As Object = Me.Invoke("SaveCustomWebPages", New Object() {Username, Password, UserID, dsPages})
            ' Returns the server's reply string unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveCustomWebPagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPages As System.Data.DataSet)
            ' Untagged forwarding to the overload that takes a state.
            Me.SaveCustomWebPagesAsync(Username, Password, UserID, dsPages, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveCustomWebPagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsPages As System.Data.DataSet, ByVal userState As Object)
            ' Creates the delegate the first time this operation runs asynchronously.
            If (Me.SaveCustomWebPagesOperationCompleted Is Nothing) Then
                Me.SaveCustomWebPagesOperationCompleted = AddressOf Me.OnSaveCustomWebPagesOperationCompleted
            End If
            ' The dsPages DataSet is serialized when the request is sent, not when this method is
            ' called.
            Me.InvokeAsync("SaveCustomWebPages", New Object() {Username, Password, UserID, dsPages}, Me.SaveCustomWebPagesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCustomWebPagesOperationCompleted(ByVal arg As Object)
            ' Completion is forwarded only if SaveCustomWebPagesCompleted has handlers.
            If (Not (Me.SaveCustomWebPagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply string or error reaches handlers through
                ' SaveCustomWebPagesCompletedEventArgs.
                RaiseEvent SaveCustomWebPagesCompleted(Me, New SaveCustomWebPagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCustomWebPage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCustomWebPage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal PageName As String, ByVal PageTitle As String, ByVal PageHTML As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal HeaderHTML As String) As String
            ' Ten positional arguments, six of them Strings, identify and update one page by
            ' RowID. PageHTML and HeaderHTML travel as XML-escaped text inside the message, so
            ' markup in them needs no extra encoding by the caller.
            Dim results() As Object = Me.Invoke("SaveCustomWebPage", New Object() {Username, Password, UserID, RowID, PageName, PageTitle, PageHTML, MetaDescription, MetaKeywords, HeaderHTML})
            ' The reply string is returned as-is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveCustomWebPageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal PageName As String, ByVal PageTitle As String, ByVal PageHTML As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal HeaderHTML As String)
            ' Appends Nothing as the state so the eleven-argument overload does the work.
            Me.SaveCustomWebPageAsync(Username, Password, UserID, RowID, PageName, PageTitle, PageHTML, MetaDescription, MetaKeywords, HeaderHTML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveCustomWebPageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal PageName As String, ByVal PageTitle As String, ByVal PageHTML As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal HeaderHTML As String, ByVal userState As Object)
            ' Shared delegate, created on first use.
            If (Me.SaveCustomWebPageOperationCompleted Is Nothing) Then
                Me.SaveCustomWebPageOperationCompleted = AddressOf Me.OnSaveCustomWebPageOperationCompleted
            End If
            ' Keep this order identical to the blocking SaveCustomWebPage, because the server
            ' reads the elements by position.
            Me.InvokeAsync("SaveCustomWebPage", New Object() {Username, Password, UserID, RowID, PageName, PageTitle, PageHTML, MetaDescription, MetaKeywords, HeaderHTML}, Me.SaveCustomWebPageOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCustomWebPageOperationCompleted(ByVal arg As Object)
            ' The result is discarded when no handler is attached.
            If (Not (Me.SaveCustomWebPageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the reply string or the error for the single-page save.
                RaiseEvent SaveCustomWebPageCompleted(Me, New SaveCustomWebPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteCustomWebPage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCustomWebPage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal PageName As String) As String
            ' Sends both RowID and PageName; the proxy leaves it to the server to decide how it
            ' uses either value.
            Dim results() As Object = Me.Invoke("DeleteCustomWebPage", New Object() {Username, Password, UserID, RowID, PageName})
            ' The server's reply string is passed back unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteCustomWebPageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal PageName As String)
            ' Forwards with a Nothing state.
            Me.DeleteCustomWebPageAsync(Username, Password, UserID, RowID, PageName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteCustomWebPageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal PageName As String, ByVal userState As Object)
            ' Lazily creates the delete operation's delegate.
            If (Me.DeleteCustomWebPageOperationCompleted Is Nothing) Then
                Me.DeleteCustomWebPageOperationCompleted = AddressOf Me.OnDeleteCustomWebPageOperationCompleted
            End If
            ' Uses the same five-element order as the blocking DeleteCustomWebPage.
            Me.InvokeAsync("DeleteCustomWebPage", New Object() {Username, Password, UserID, RowID, PageName}, Me.DeleteCustomWebPageOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteCustomWebPageOperationCompleted(ByVal arg As Object)
            ' An unobserved delete still runs on the server; only the notification is skipped.
            If (Not (Me.DeleteCustomWebPageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply string, any error and the state reach DeleteCustomWebPageCompleted
                ' handlers.
                RaiseEvent DeleteCustomWebPageCompleted(Me, New DeleteCustomWebPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingScheduleViewDays", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingScheduleViewDays(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Integer
            ' Sends the identifying triple only and expects a single Integer back.
            Dim results() As Object = Me.Invoke("GetBookingScheduleViewDays", New Object() {Username, Password, UserID})
            ' A Nothing response element becomes 0 through the CType cast, which cannot be told
            ' apart from a genuine count of 0 days.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingScheduleViewDaysAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Untagged forwarding.
            Me.GetBookingScheduleViewDaysAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingScheduleViewDaysAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Creates the delegate for this operation on first use.
            If (Me.GetBookingScheduleViewDaysOperationCompleted Is Nothing) Then
                Me.GetBookingScheduleViewDaysOperationCompleted = AddressOf Me.OnGetBookingScheduleViewDaysOperationCompleted
            End If
            ' Same three-element array as the blocking call.
            Me.InvokeAsync("GetBookingScheduleViewDays", New Object() {Username, Password, UserID}, Me.GetBookingScheduleViewDaysOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingScheduleViewDaysOperationCompleted(ByVal arg As Object)
            ' Skipped when GetBookingScheduleViewDaysCompleted has no handlers.
            If (Not (Me.GetBookingScheduleViewDaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer day count is wrapped with the error, cancelled flag and state for
                ' the handler.
                RaiseEvent GetBookingScheduleViewDaysCompleted(Me, New GetBookingScheduleViewDaysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides any inherited member of the same name. Subscribing here fills the backing
        ''' field that the matching completion callback tests before raising.
        ''' </summary>
        Public Shadows Event GetDefaultBookingCategoriesCompleted As GetDefaultBookingCategoriesCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for calls started through SaveDefaultBookingCategoriesAsync; the blocking
        ''' form never fires it.
        ''' </summary>
        Public Shadows Event SaveDefaultBookingCategoriesCompleted As SaveDefaultBookingCategoriesCompletedEventHandler
        
        ''' <summary>
        ''' Handlers receive the Integer ID lookup result through the typed argument object.
        ''' </summary>
        Public Shadows Event GetDefaultBookingCategoryIDCompleted As GetDefaultBookingCategoryIDCompletedEventHandler
        
        ''' <summary>
        ''' Carries the template-list DataSet from GetPropertyTemplateListAsync.
        ''' </summary>
        Public Shadows Event GetPropertyTemplateListCompleted As GetPropertyTemplateListCompletedEventHandler
        
        ''' <summary>
        ''' Fires for each completed asynchronous ResetDescriptions call, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Public Shadows Event ResetDescriptionsCompleted As ResetDescriptionsCompletedEventHandler
        
        ''' <summary>
        ''' Fires for each completed asynchronous ImportDescriptions call.
        ''' </summary>
        Public Shadows Event ImportDescriptionsCompleted As ImportDescriptionsCompletedEventHandler
        
        ''' <summary>
        ''' Delivers the page DataSet requested with or without NamesOnly.
        ''' </summary>
        Public Shadows Event GetCustomWebPagesCompleted As GetCustomWebPagesCompletedEventHandler
        
        ''' <summary>
        ''' Delivers the Integer reply from AddCustomWebPageAsync.
        ''' </summary>
        Public Shadows Event AddCustomWebPageCompleted As AddCustomWebPageCompletedEventHandler
        
        ''' <summary>
        ''' Fires after a bulk page save.
        ''' </summary>
        Public Shadows Event SaveCustomWebPagesCompleted As SaveCustomWebPagesCompletedEventHandler
        
        ''' <summary>
        ''' Fires after a single-page save.
        ''' </summary>
        Public Shadows Event SaveCustomWebPageCompleted As SaveCustomWebPageCompletedEventHandler
        
        ''' <summary>
        ''' Fires after a delete request completes.
        ''' </summary>
        Public Shadows Event DeleteCustomWebPageCompleted As DeleteCustomWebPageCompletedEventHandler
        
        ''' <summary>
        ''' Delivers the booking schedule day count from GetBookingScheduleViewDaysAsync.
        ''' </summary>
        Public Shadows Event GetBookingScheduleViewDaysCompleted As GetBookingScheduleViewDaysCompletedEventHandler
        
    End Class
    
End Namespace
