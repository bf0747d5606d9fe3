' Client-side proxy for a SOAP web service covering email templates, property sort settings, CRS
' availability and bookings, and booking permission checks. Each remote operation follows the same
' pattern: a blocking function that calls Invoke and casts the first result, an Async overload
' that only adds a Nothing userState, and a full Async overload that sends the call through
' InvokeAsync. When that call finishes, a private completion handler wraps the outcome in an
' operation-specific event-args object and raises the matching Completed event. Each operation's
' completion delegate is stored in a class field the first time its Async overload runs and is
' reused after that. The delegate fields, events and event-args types used here belong to the same
' partial class and namespace.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAP action URI and the request and response namespaces have to match what the
        ''' service expects, or the server will not route the call. Literal use with Wrapped
        ''' parameter style means the arguments are serialized inside one element named after the
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/SaveEmailTemplate", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveEmailTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal TemplateName As String, ByVal Template As String, ByVal Subject As String, ByVal TemplateCategory As Integer) As String
            ' Invoke finds this method's parameter metadata by the name "SaveEmailTemplate" and
            ' matches the array to those parameters by position, so the array order must follow
            ' the signature exactly. The call blocks until the response arrives, and a SOAP fault
            ' or transport error is thrown as an exception instead of being returned.
            Dim results() As Object = Me.Invoke("SaveEmailTemplate", New Object() {Username, Password, UserID, TemplateRowID, TemplateName, Template, Subject, TemplateCategory})
            ' Invoke returns the deserialized out-values with the return value first, so element 0
            ' holds the service's String reply, which callers get unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload for callers that do not need to tell concurrent calls apart. It
        ''' forwards every argument and passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SaveEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal TemplateName As String, ByVal Template As String, ByVal Subject As String, ByVal TemplateCategory As Integer)
            Me.SaveEmailTemplateAsync(Username, Password, UserID, TemplateRowID, TemplateName, Template, Subject, TemplateCategory, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState supplied here comes back on the completion event, and it is also the token
        ''' that CancelAsync uses to cancel this particular call.
        ''' </summary>
        Public Overloads Sub SaveEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal TemplateName As String, ByVal Template As String, ByVal Subject As String, ByVal TemplateCategory As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and cached in the field, so later
            ' calls reuse one delegate rather than creating a new one each time.
            If (Me.SaveEmailTemplateOperationCompleted Is Nothing) Then
                Me.SaveEmailTemplateOperationCompleted = AddressOf Me.OnSaveEmailTemplateOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the cached delegate with an
            ' InvokeCompletedEventArgs. Because it posts through the synchronization context
            ' captured when the call started, a UI caller gets the callback on its own thread.
            Me.InvokeAsync("SaveEmailTemplate", New Object() {Username, Password, UserID, TemplateRowID, TemplateName, Template, Subject, TemplateCategory}, Me.SaveEmailTemplateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for SaveEmailTemplateAsync. It turns the generic completion data
        ''' into the typed event args that SaveEmailTemplateCompleted handlers expect.
        ''' </summary>
        Private Sub OnSaveEmailTemplateOperationCompleted(ByVal arg As Object)
            ' SaveEmailTemplateCompletedEvent is the hidden delegate field that VB creates for the
            ' SaveEmailTemplateCompleted event. Checking it for Nothing skips building event args
            ' when no handler is attached.
            If (Not (Me.SaveEmailTemplateCompletedEvent) Is Nothing) Then
                ' The argument comes in as Object because of the SendOrPostCallback signature, but
                ' InvokeAsync always passes an InvokeCompletedEventArgs, so this cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. When a
                ' call fails, the exception reaches handlers in Error instead of being thrown, so
                ' handlers must check Error and Cancelled before they read the result.
                RaiseEvent SaveEmailTemplateCompleted(Me, New SaveEmailTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/AddEmailTemplate", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddEmailTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateName As String) As Integer
            ' The array holds exactly the four values in signature order. AddEmailTemplate takes
            ' no TemplateRowID, unlike SaveEmailTemplate and DeleteEmailTemplate.
            Dim results() As Object = Me.Invoke("AddEmailTemplate", New Object() {Username, Password, UserID, TemplateName})
            ' Unlike the other template operations, this one returns an Integer, so element 0 is
            ' unboxed to Integer instead of being cast to String.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateName As String)
            ' This overload forwards with a Nothing userState, just as the SaveEmailTemplateAsync
            ' short overload does.
            Me.AddEmailTemplateAsync(Username, Password, UserID, TemplateName, Nothing)
        End Sub
        
        Public Overloads Sub AddEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateName As String, ByVal userState As Object)
            ' This lazily assigns the AddEmailTemplate completion delegate, following the same
            ' caching rule as the other operations.
            If (Me.AddEmailTemplateOperationCompleted Is Nothing) Then
                Me.AddEmailTemplateOperationCompleted = AddressOf Me.OnAddEmailTemplateOperationCompleted
            End If
            ' The array must match the sync AddEmailTemplate signature, because InvokeAsync
            ' resolves the parameters by the same method name.
            Me.InvokeAsync("AddEmailTemplate", New Object() {Username, Password, UserID, TemplateName}, Me.AddEmailTemplateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for AddEmailTemplateAsync. The Integer result stays boxed inside
        ''' invokeArgs.Results until the event args expose it.
        ''' </summary>
        Private Sub OnAddEmailTemplateOperationCompleted(ByVal arg As Object)
            ' The call does nothing unless something is subscribed to AddEmailTemplateCompleted.
            If (Not (Me.AddEmailTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddEmailTemplateCompleted(Me, New AddEmailTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/DeleteEmailTemplate", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteEmailTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer) As String
            ' TemplateRowID identifies which template to remove. The reply is the service's String
            ' result, read from element 0.
            Dim results() As Object = Me.Invoke("DeleteEmailTemplate", New Object() {Username, Password, UserID, TemplateRowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.DeleteEmailTemplateAsync(Username, Password, UserID, TemplateRowID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal userState As Object)
            ' This caches the DeleteEmailTemplate completion delegate on first use.
            If (Me.DeleteEmailTemplateOperationCompleted Is Nothing) Then
                Me.DeleteEmailTemplateOperationCompleted = AddressOf Me.OnDeleteEmailTemplateOperationCompleted
            End If
            ' This starts the delete without blocking, and the outcome arrives through
            ' OnDeleteEmailTemplateOperationCompleted.
            Me.InvokeAsync("DeleteEmailTemplate", New Object() {Username, Password, UserID, TemplateRowID}, Me.DeleteEmailTemplateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteEmailTemplateOperationCompleted(ByVal arg As Object)
            ' The call returns quietly unless a DeleteEmailTemplateCompleted handler is attached.
            If (Not (Me.DeleteEmailTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied as-is, so a failed delete shows up
                ' only through the event args.
                RaiseEvent DeleteEmailTemplateCompleted(Me, New DeleteEmailTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations here, this one sends only a UserID, with no Username or Password.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/GetPropertySortMethod", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertySortMethod(ByVal UserID As Integer) As eSortType
            ' The array holds a single element because the web method takes only UserID.
            Dim results() As Object = Me.Invoke("GetPropertySortMethod", New Object() {UserID})
            ' XmlSerializer has already converted the response value into the eSortType enum by
            ' member name, so this CType unboxes it to that enum.
            Return CType(results(0),eSortType)
        End Function
        
        Public Overloads Sub GetPropertySortMethodAsync(ByVal UserID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.GetPropertySortMethodAsync(UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetPropertySortMethodAsync(ByVal UserID As Integer, ByVal userState As Object)
            ' This caches the GetPropertySortMethod completion delegate the first time the async
            ' call runs.
            If (Me.GetPropertySortMethodOperationCompleted Is Nothing) Then
                Me.GetPropertySortMethodOperationCompleted = AddressOf Me.OnGetPropertySortMethodOperationCompleted
            End If
            ' This sends UserID without blocking. The enum result reaches handlers only through
            ' the completion event.
            Me.InvokeAsync("GetPropertySortMethod", New Object() {UserID}, Me.GetPropertySortMethodOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertySortMethodOperationCompleted(ByVal arg As Object)
            ' The completion handler does nothing when no one is subscribed.
            If (Not (Me.GetPropertySortMethodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The boxed eSortType value stays inside Results for the event args to unwrap.
                RaiseEvent GetPropertySortMethodCompleted(Me, New GetPropertySortMethodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/GetPropertyWebsiteSortOrder", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyWebsiteSortOrder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As strucPropertySortOrderSettings
            ' Username, Password and UserID are sent in signature order. The structured reply is
            ' deserialized into strucPropertySortOrderSettings before this call returns.
            Dim results() As Object = Me.Invoke("GetPropertyWebsiteSortOrder", New Object() {Username, Password, UserID})
            ' Element 0 is already a strucPropertySortOrderSettings instance built by
            ' XmlSerializer, so the CType only unboxes or casts it.
            Return CType(results(0),strucPropertySortOrderSettings)
        End Function
        
        Public Overloads Sub GetPropertyWebsiteSortOrderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.GetPropertyWebsiteSortOrderAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetPropertyWebsiteSortOrderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' This caches the GetPropertyWebsiteSortOrder completion delegate on first use.
            If (Me.GetPropertyWebsiteSortOrderOperationCompleted Is Nothing) Then
                Me.GetPropertyWebsiteSortOrderOperationCompleted = AddressOf Me.OnGetPropertyWebsiteSortOrderOperationCompleted
            End If
            ' This is the non-blocking form of GetPropertyWebsiteSortOrder, and its result is
            ' delivered through the completion event.
            Me.InvokeAsync("GetPropertyWebsiteSortOrder", New Object() {Username, Password, UserID}, Me.GetPropertyWebsiteSortOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyWebsiteSortOrderOperationCompleted(ByVal arg As Object)
            ' The handler does nothing if GetPropertyWebsiteSortOrderCompleted has no subscribers.
            If (Not (Me.GetPropertyWebsiteSortOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The settings object reaches handlers boxed inside Results, together with any
                ' error or cancellation flag.
                RaiseEvent GetPropertyWebsiteSortOrderCompleted(Me, New GetPropertyWebsiteSortOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/SavePropertyWebsiteSortOrder", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePropertyWebsiteSortOrder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SortDetails As strucPropertySortOrderSettings) As String
            ' SortDetails is serialized with XmlSerializer into the request body, so only its
            ' serializable public members reach the service. Settings read from
            ' GetPropertyWebsiteSortOrder can be edited and sent back through this call.
            Dim results() As Object = Me.Invoke("SavePropertyWebsiteSortOrder", New Object() {Username, Password, UserID, SortDetails})
            ' The service replies with a String, taken from element 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SavePropertyWebsiteSortOrderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SortDetails As strucPropertySortOrderSettings)
            ' This overload forwards with a Nothing userState.
            Me.SavePropertyWebsiteSortOrderAsync(Username, Password, UserID, SortDetails, Nothing)
        End Sub
        
        Public Overloads Sub SavePropertyWebsiteSortOrderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SortDetails As strucPropertySortOrderSettings, ByVal userState As Object)
            ' This caches the SavePropertyWebsiteSortOrder completion delegate.
            If (Me.SavePropertyWebsiteSortOrderOperationCompleted Is Nothing) Then
                Me.SavePropertyWebsiteSortOrderOperationCompleted = AddressOf Me.OnSavePropertyWebsiteSortOrderOperationCompleted
            End If
            ' SortDetails is serialized at the time the request is sent.
            Me.InvokeAsync("SavePropertyWebsiteSortOrder", New Object() {Username, Password, UserID, SortDetails}, Me.SavePropertyWebsiteSortOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePropertyWebsiteSortOrderOperationCompleted(ByVal arg As Object)
            ' The handler does nothing without a subscriber to
            ' SavePropertyWebsiteSortOrderCompleted.
            If (Not (Me.SavePropertyWebsiteSortOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply and any error are passed to handlers through the event args.
                RaiseEvent SavePropertyWebsiteSortOrderCompleted(Me, New SavePropertyWebsiteSortOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every filter travels as its own SOAP parameter, and the two Date values are serialized
        ''' as xsd:dateTime.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/GetCRSGlobalAvailability", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCRSGlobalAvailability(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal PropertyType As Integer, ByVal Community As Integer, ByVal PropertyClass As Integer, ByVal HasPool As Integer, ByVal HasSpa As Integer, ByVal GasFree As Integer, ByVal HasGamesRoom As Integer, ByVal CRSOnly As Boolean) As System.Data.DataSet
            ' Fifteen values go in exactly the order of the signature. Swapping two Integer
            ' filters, for example HasPool and HasSpa, would still compile and serialize but would
            ' send each value under the wrong parameter name.
            Dim results() As Object = Me.Invoke("GetCRSGlobalAvailability", New Object() {Username, Password, UserID, ArrivalDate, DepartureDate, Bedrooms, Sleeps, PropertyType, Community, PropertyClass, HasPool, HasSpa, GasFree, HasGamesRoom, CRSOnly})
            ' The DataSet is rebuilt from the schema and data carried in the response, so callers
            ' must know the table layout the service returns.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCRSGlobalAvailabilityAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal PropertyType As Integer, ByVal Community As Integer, ByVal PropertyClass As Integer, ByVal HasPool As Integer, ByVal HasSpa As Integer, ByVal GasFree As Integer, ByVal HasGamesRoom As Integer, ByVal CRSOnly As Boolean)
            ' This overload forwards all fifteen filters plus a Nothing userState.
            Me.GetCRSGlobalAvailabilityAsync(Username, Password, UserID, ArrivalDate, DepartureDate, Bedrooms, Sleeps, PropertyType, Community, PropertyClass, HasPool, HasSpa, GasFree, HasGamesRoom, CRSOnly, Nothing)
        End Sub
        
        Public Overloads Sub GetCRSGlobalAvailabilityAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal PropertyType As Integer, ByVal Community As Integer, ByVal PropertyClass As Integer, ByVal HasPool As Integer, ByVal HasSpa As Integer, ByVal GasFree As Integer, ByVal HasGamesRoom As Integer, ByVal CRSOnly As Boolean, ByVal userState As Object)
            ' This caches the GetCRSGlobalAvailability completion delegate on first use.
            If (Me.GetCRSGlobalAvailabilityOperationCompleted Is Nothing) Then
                Me.GetCRSGlobalAvailabilityOperationCompleted = AddressOf Me.OnGetCRSGlobalAvailabilityOperationCompleted
            End If
            ' This array must stay identical in order to the one in the sync
            ' GetCRSGlobalAvailability, because both are matched against that method's parameters.
            Me.InvokeAsync("GetCRSGlobalAvailability", New Object() {Username, Password, UserID, ArrivalDate, DepartureDate, Bedrooms, Sleeps, PropertyType, Community, PropertyClass, HasPool, HasSpa, GasFree, HasGamesRoom, CRSOnly}, Me.GetCRSGlobalAvailabilityOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCRSGlobalAvailabilityOperationCompleted(ByVal arg As Object)
            ' The handler returns early when no GetCRSGlobalAvailabilityCompleted handler exists.
            If (Not (Me.GetCRSGlobalAvailabilityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet result stays boxed in Results until the typed event args expose it.
                RaiseEvent GetCRSGlobalAvailabilityCompleted(Me, New GetCRSGlobalAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/GetCRSHBBookings", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCRSHBBookings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' The user identifier here is named MCUserID rather than UserID, and that name becomes
            ' the SOAP element name in the wrapped request.
            Dim results() As Object = Me.Invoke("GetCRSHBBookings", New Object() {Username, Password, MCUserID})
            ' Element 0 is the bookings DataSet built from the response.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCRSHBBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.GetCRSHBBookingsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetCRSHBBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' This caches the GetCRSHBBookings completion delegate.
            If (Me.GetCRSHBBookingsOperationCompleted Is Nothing) Then
                Me.GetCRSHBBookingsOperationCompleted = AddressOf Me.OnGetCRSHBBookingsOperationCompleted
            End If
            ' This sends the three values without blocking, and the DataSet arrives later through
            ' the completion event.
            Me.InvokeAsync("GetCRSHBBookings", New Object() {Username, Password, MCUserID}, Me.GetCRSHBBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCRSHBBookingsOperationCompleted(ByVal arg As Object)
            ' The handler does nothing when nothing is subscribed to GetCRSHBBookingsCompleted.
            If (Not (Me.GetCRSHBBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and cancellation state are passed through, so handlers must check them
                ' before they read the DataSet.
                RaiseEvent GetCRSHBBookingsCompleted(Me, New GetCRSHBBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/IsUserCylavioBookingAdmin", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUserCylavioBookingAdmin(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
            ' Username, Password and UserID are sent, and a Boolean comes back.
            Dim results() As Object = Me.Invoke("IsUserCylavioBookingAdmin", New Object() {Username, Password, UserID})
            ' Element 0 is unboxed to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsUserCylavioBookingAdminAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.IsUserCylavioBookingAdminAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub IsUserCylavioBookingAdminAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' This caches the IsUserCylavioBookingAdmin completion delegate.
            If (Me.IsUserCylavioBookingAdminOperationCompleted Is Nothing) Then
                Me.IsUserCylavioBookingAdminOperationCompleted = AddressOf Me.OnIsUserCylavioBookingAdminOperationCompleted
            End If
            ' This is the non-blocking admin check, with its result delivered through the
            ' completion event.
            Me.InvokeAsync("IsUserCylavioBookingAdmin", New Object() {Username, Password, UserID}, Me.IsUserCylavioBookingAdminOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsUserCylavioBookingAdminOperationCompleted(ByVal arg As Object)
            ' The handler returns quietly without a subscriber.
            If (Not (Me.IsUserCylavioBookingAdminCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If the call fails, Error is set in the event args and no Boolean value is
                ' produced.
                RaiseEvent IsUserCylavioBookingAdminCompleted(Me, New IsUserCylavioBookingAdminCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/IsUserAllowedCylavioBookings", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUserAllowedCylavioBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
            ' This takes the same three inputs as IsUserCylavioBookingAdmin but calls a different
            ' remote operation.
            Dim results() As Object = Me.Invoke("IsUserAllowedCylavioBookings", New Object() {Username, Password, UserID})
            ' Element 0 is unboxed to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsUserAllowedCylavioBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.IsUserAllowedCylavioBookingsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub IsUserAllowedCylavioBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' This caches the IsUserAllowedCylavioBookings completion delegate.
            If (Me.IsUserAllowedCylavioBookingsOperationCompleted Is Nothing) Then
                Me.IsUserAllowedCylavioBookingsOperationCompleted = AddressOf Me.OnIsUserAllowedCylavioBookingsOperationCompleted
            End If
            ' This starts the permission check without blocking.
            Me.InvokeAsync("IsUserAllowedCylavioBookings", New Object() {Username, Password, UserID}, Me.IsUserAllowedCylavioBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsUserAllowedCylavioBookingsOperationCompleted(ByVal arg As Object)
            ' The handler does nothing when IsUserAllowedCylavioBookingsCompleted has no handlers.
            If (Not (Me.IsUserAllowedCylavioBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is passed on boxed inside Results, along with the error and
                ' cancellation state.
                RaiseEvent IsUserAllowedCylavioBookingsCompleted(Me, New IsUserAllowedCylavioBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/IsUserAllowedDirectAgentBookings", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUserAllowedDirectAgentBookings(ByVal UserID As Integer) As Boolean
            ' Like GetPropertySortMethod, this sends only UserID, with no Username or Password.
            Dim results() As Object = Me.Invoke("IsUserAllowedDirectAgentBookings", New Object() {UserID})
            ' Element 0 is unboxed to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsUserAllowedDirectAgentBookingsAsync(ByVal UserID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.IsUserAllowedDirectAgentBookingsAsync(UserID, Nothing)
        End Sub
        
        Public Overloads Sub IsUserAllowedDirectAgentBookingsAsync(ByVal UserID As Integer, ByVal userState As Object)
            ' This caches the IsUserAllowedDirectAgentBookings completion delegate.
            If (Me.IsUserAllowedDirectAgentBookingsOperationCompleted Is Nothing) Then
                Me.IsUserAllowedDirectAgentBookingsOperationCompleted = AddressOf Me.OnIsUserAllowedDirectAgentBookingsOperationCompleted
            End If
            ' This sends UserID without blocking.
            Me.InvokeAsync("IsUserAllowedDirectAgentBookings", New Object() {UserID}, Me.IsUserAllowedDirectAgentBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsUserAllowedDirectAgentBookingsOperationCompleted(ByVal arg As Object)
            ' The handler returns early without a subscriber.
            If (Not (Me.IsUserAllowedDirectAgentBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result and any error are wrapped in the typed event args.
                RaiseEvent IsUserAllowedDirectAgentBookingsCompleted(Me, New IsUserAllowedDirectAgentBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/GetCRSEmailTemplates", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCRSEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' The request carries MCUserID, and the reply is a DataSet of CRS email templates.
            Dim results() As Object = Me.Invoke("GetCRSEmailTemplates", New Object() {Username, Password, MCUserID})
            ' Element 0 is the template DataSet rebuilt from the response.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCRSEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' This overload forwards with a Nothing userState.
            Me.GetCRSEmailTemplatesAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetCRSEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' This caches the GetCRSEmailTemplates completion delegate.
            If (Me.GetCRSEmailTemplatesOperationCompleted Is Nothing) Then
                Me.GetCRSEmailTemplatesOperationCompleted = AddressOf Me.OnGetCRSEmailTemplatesOperationCompleted
            End If
            ' This starts the template fetch without blocking.
            Me.InvokeAsync("GetCRSEmailTemplates", New Object() {Username, Password, MCUserID}, Me.GetCRSEmailTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCRSEmailTemplatesOperationCompleted(ByVal arg As Object)
            ' The handler does nothing unless GetCRSEmailTemplatesCompleted has subscribers.
            If (Not (Me.GetCRSEmailTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet stays boxed in Results for the event args to expose.
                RaiseEvent GetCRSEmailTemplatesCompleted(Me, New GetCRSEmailTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://propertyservice.example/SaveCRSEmailTemplates", RequestNamespace:="http://propertyservice.example/", ResponseNamespace:="http://propertyservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCRSEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The whole DataSet passed in ds is serialized into the request, so changes made to a
            ' DataSet from GetCRSEmailTemplates are sent back as they stand.
            Dim results() As Object = Me.Invoke("SaveCRSEmailTemplates", New Object() {Username, Password, MCUserID, ds})
            ' The service replies with a String, taken from element 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveCRSEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet)
            ' This overload forwards the DataSet and a Nothing userState to the overload that
            ' takes a userState.
            Me.SaveCRSEmailTemplatesAsync(Username, Password, MCUserID, ds, Nothing)
        End Sub
        
    End Class
    
End Namespace
