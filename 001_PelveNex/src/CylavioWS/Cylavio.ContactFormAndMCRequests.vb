' Sends SOAP requests to a remote web service and hands back the decoded replies, covering contact
' forms, MC requests, testimonials, settings, geocoding, property deletion, work-order email,
' owner contact details and user details. Each operation follows one pattern: a blocking method
' passes its arguments to Invoke and casts the first result element, a short async overload
' forwards to a fuller one with a Nothing userState, and the fuller overload caches a completion
' delegate in a per-operation field before calling InvokeAsync. When an async call finishes, the
' private completion handler repackages the library's InvokeCompletedEventArgs into the
' operation's own event-args type and raises the matching event. Those delegate fields and the
' event backing fields are the state these members share.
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
        ''' Runs when InvokeAsync finishes a SaveAboutUs call, receiving the reply, error, cancel
        ''' flag and userState packed together as one object argument.
        ''' </summary>
        Private Sub OnSaveAboutUsOperationCompleted(ByVal arg As Object)
            ' SaveAboutUsCompletedEvent is the hidden delegate field Visual Basic creates behind
            ' the SaveAboutUsCompleted event; it is Nothing while no handler is attached, so the
            ' cast and the event-args allocation are skipped in that case.
            If (Not (Me.SaveAboutUsCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object to fit the SendOrPostCallback signature; calls
                ' started through InvokeAsync deliver an InvokeCompletedEventArgs here, which is
                ' why the cast is direct.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a handler
                ' should check Error and Cancelled before reading the result, because a failed or
                ' cancelled call carries no usable reply.
                RaiseEvent SaveAboutUsCompleted(Me, New SaveAboutUsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI is sent as the SOAPAction header, and both namespaces qualify the request
        ''' and response wrapper elements; with Literal use and Wrapped style the body is one
        ''' GetContactForm element holding one child per parameter, so these values must match the
        ''' service description exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetContactForm", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContactForm(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
            ' Invoke finds this method by the name string and serialises the array items by
            ' position against the method's parameters, so the array must list Username, Password
            ' and LoggedOnUserID in the signature's order; the call blocks until the reply
            ' arrives, and a SOAP fault is thrown as a SoapException.
            Dim results() As Object = Me.Invoke("GetContactForm", New Object() {Username, Password, LoggedOnUserID})
            ' Element 0 of the returned array is the operation's return value, and any out
            ' parameters would follow it; a missing value yields Nothing for a String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState, so a handler cannot tell concurrent GetContactForm
        ''' calls made through this overload apart by their state.
        ''' </summary>
        Public Overloads Sub GetContactFormAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer)
            Me.GetContactFormAsync(Username, Password, LoggedOnUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetContactForm without blocking; the reply arrives later through
        ''' GetContactFormCompleted, and userState is carried back in the event args so the caller
        ''' can match each reply to its request.
        ''' </summary>
        Public Overloads Sub GetContactFormAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal userState As Object)
            ' The completion delegate is built on the first async call and stored in this field,
            ' so every later call reuses the same instance instead of allocating a new one.
            If (Me.GetContactFormOperationCompleted Is Nothing) Then
                Me.GetContactFormOperationCompleted = AddressOf Me.OnGetContactFormOperationCompleted
            End If
            ' InvokeAsync returns at once; when the exchange ends, the library calls the cached
            ' delegate, which runs OnGetContactFormOperationCompleted. The argument array follows
            ' the same positional rule as the blocking call.
            Me.InvokeAsync("GetContactForm", New Object() {Username, Password, LoggedOnUserID}, Me.GetContactFormOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContactFormOperationCompleted(ByVal arg As Object)
            ' Same relay as the SaveAboutUs handler: nothing happens unless
            ' GetContactFormCompleted has a subscriber.
            If (Not (Me.GetContactFormCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetContactFormCompleted(Me, New GetContactFormCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SaveContactForm adds HP_Contact as a fourth wrapped parameter, so its request element
        ''' carries four children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveContactForm", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveContactForm(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_Contact As String) As String
            ' Example: SaveContactForm("u", "p", 7, "text") sends a SaveContactForm element whose
            ' children are Username=u, Password=p, LoggedOnUserID=7 and HP_Contact=text, the names
            ' taken from the parameters and the values from the array positions.
            Dim results() As Object = Me.Invoke("SaveContactForm", New Object() {Username, Password, LoggedOnUserID, HP_Contact})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveContactFormAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_Contact As String)
            ' Passes Nothing as userState, so handlers for this overload see UserState as Nothing.
            Me.SaveContactFormAsync(Username, Password, LoggedOnUserID, HP_Contact, Nothing)
        End Sub
        
        Public Overloads Sub SaveContactFormAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_Contact As String, ByVal userState As Object)
            ' The same lazy caching as for GetContactForm: the field is Nothing only before the
            ' first SaveContactForm async call, and from then on each call shares one delegate.
            If (Me.SaveContactFormOperationCompleted Is Nothing) Then
                Me.SaveContactFormOperationCompleted = AddressOf Me.OnSaveContactFormOperationCompleted
            End If
            ' The four values must stay in signature order, because a transposed pair of Strings
            ' would still compile and would send Username or HP_Contact under the wrong element.
            Me.InvokeAsync("SaveContactForm", New Object() {Username, Password, LoggedOnUserID, HP_Contact}, Me.SaveContactFormOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveContactFormOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveContactFormCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveContactFormCompleted(Me, New SaveContactFormCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter here is named UserID rather than LoggedOnUserID, and that name becomes the
        ''' child element in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCRequests", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCRequests(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' The reply is a DataSet that the XML serializer rebuilds from the schema and data
            ' carried in the response body.
            Dim results() As Object = Me.Invoke("GetMCRequests", New Object() {Username, Password, UserID})
            ' If the reply holds no DataSet, results(0) is Nothing and so is the returned value,
            ' so callers should test for Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMCRequestsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetMCRequestsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetMCRequestsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Caches OnGetMCRequestsOperationCompleted once, on the first async GetMCRequests
            ' call.
            If (Me.GetMCRequestsOperationCompleted Is Nothing) Then
                Me.GetMCRequestsOperationCompleted = AddressOf Me.OnGetMCRequestsOperationCompleted
            End If
            ' The completed event carries the DataSet in its Results array, subject to the same
            ' Nothing case as the blocking call.
            Me.InvokeAsync("GetMCRequests", New Object() {Username, Password, UserID}, Me.GetMCRequestsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCRequestsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCRequestsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMCRequestsCompleted(Me, New GetMCRequestsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Response is sent as a plain Integer; the proxy gives its values no meaning and passes on
        ''' whatever the caller supplies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCApproveOrDeny", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCApproveOrDeny(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal Response As Integer) As String
            ' OwnerUserID comes before MCUserID, as in the signature; swapping the two Integers in
            ' this array would still compile but would send each ID under the other's element
            ' name.
            Dim results() As Object = Me.Invoke("MCApproveOrDeny", New Object() {Username, Password, OwnerUserID, MCUserID, Response})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MCApproveOrDenyAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal Response As Integer)
            ' Forwards all five values and a Nothing userState to the full overload.
            Me.MCApproveOrDenyAsync(Username, Password, OwnerUserID, MCUserID, Response, Nothing)
        End Sub
        
        Public Overloads Sub MCApproveOrDenyAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal Response As Integer, ByVal userState As Object)
            If (Me.MCApproveOrDenyOperationCompleted Is Nothing) Then
                Me.MCApproveOrDenyOperationCompleted = AddressOf Me.OnMCApproveOrDenyOperationCompleted
            End If
            ' Packs the same five values as the blocking call, in the same order, so both paths
            ' produce an identical request body.
            Me.InvokeAsync("MCApproveOrDeny", New Object() {Username, Password, OwnerUserID, MCUserID, Response}, Me.MCApproveOrDenyOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCApproveOrDenyOperationCompleted(ByVal arg As Object)
            ' Raises MCApproveOrDenyCompleted only when a handler is attached; otherwise the
            ' packed results are discarded.
            If (Not (Me.MCApproveOrDenyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCApproveOrDenyCompleted(Me, New MCApproveOrDenyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike MCApproveOrDeny, the owner is identified here by OwnerUserName, a String, while
        ''' the other party is the numeric MCUserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCRequestApproval", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCRequestApproval(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserName As String) As String
            ' Four values in signature order; the String OwnerUserName sits last, after the
            ' Integer MCUserID.
            Dim results() As Object = Me.Invoke("MCRequestApproval", New Object() {Username, Password, MCUserID, OwnerUserName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MCRequestApprovalAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserName As String)
            Me.MCRequestApprovalAsync(Username, Password, MCUserID, OwnerUserName, Nothing)
        End Sub
        
        Public Overloads Sub MCRequestApprovalAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserName As String, ByVal userState As Object)
            If (Me.MCRequestApprovalOperationCompleted Is Nothing) Then
                Me.MCRequestApprovalOperationCompleted = AddressOf Me.OnMCRequestApprovalOperationCompleted
            End If
            ' Uses its own cached delegate field, so completions of MCRequestApproval and
            ' MCApproveOrDeny never share a handler.
            Me.InvokeAsync("MCRequestApproval", New Object() {Username, Password, MCUserID, OwnerUserName}, Me.MCRequestApprovalOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCRequestApprovalOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCRequestApprovalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCRequestApprovalCompleted(Me, New MCRequestApprovalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here whose request carries no Username or Password; its single
        ''' wrapped parameter is UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/IsUserMC", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUserMC(ByVal UserID As Integer) As Boolean
            ' A one-element argument array holds just the UserID value.
            Dim results() As Object = Me.Invoke("IsUserMC", New Object() {UserID})
            ' A Nothing result converts to False, so an empty reply cannot be told apart from a
            ' real False answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsUserMCAsync(ByVal UserID As Integer)
            Me.IsUserMCAsync(UserID, Nothing)
        End Sub
        
        Public Overloads Sub IsUserMCAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.IsUserMCOperationCompleted Is Nothing) Then
                Me.IsUserMCOperationCompleted = AddressOf Me.OnIsUserMCOperationCompleted
            End If
            ' The same single-element array is used for the async path, and the Boolean arrives in
            ' the event args Results.
            Me.InvokeAsync("IsUserMC", New Object() {UserID}, Me.IsUserMCOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsUserMCOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsUserMCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsUserMCCompleted(Me, New IsUserMCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is spelled LoggedonUserID with a lower-case o, and that spelling becomes
        ''' the child element name; XML names are case sensitive, so renaming it to match the other
        ''' methods would change what is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetTestimonials", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTestimonials(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer) As String
            ' Three values in signature order; the reply is read as a String from element 0.
            Dim results() As Object = Me.Invoke("GetTestimonials", New Object() {Username, Password, LoggedonUserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetTestimonialsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer)
            Me.GetTestimonialsAsync(Username, Password, LoggedonUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetTestimonialsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer, ByVal userState As Object)
            ' Caches OnGetTestimonialsOperationCompleted on the first async call, as each
            ' operation does with its own field.
            If (Me.GetTestimonialsOperationCompleted Is Nothing) Then
                Me.GetTestimonialsOperationCompleted = AddressOf Me.OnGetTestimonialsOperationCompleted
            End If
            Me.InvokeAsync("GetTestimonials", New Object() {Username, Password, LoggedonUserID}, Me.GetTestimonialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTestimonialsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTestimonialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTestimonialsCompleted(Me, New GetTestimonialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Keeps the lower-case LoggedonUserID spelling of GetTestimonials and adds Testimonial as
        ''' the fourth element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveTestimonials", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveTestimonials(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer, ByVal Testimonial As String) As String
            ' Testimonial must stay fourth in the array, because Invoke matches values to
            ' parameter names by position.
            Dim results() As Object = Me.Invoke("SaveTestimonials", New Object() {Username, Password, LoggedonUserID, Testimonial})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveTestimonialsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer, ByVal Testimonial As String)
            Me.SaveTestimonialsAsync(Username, Password, LoggedonUserID, Testimonial, Nothing)
        End Sub
        
        Public Overloads Sub SaveTestimonialsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedonUserID As Integer, ByVal Testimonial As String, ByVal userState As Object)
            If (Me.SaveTestimonialsOperationCompleted Is Nothing) Then
                Me.SaveTestimonialsOperationCompleted = AddressOf Me.OnSaveTestimonialsOperationCompleted
            End If
            ' Sends the same four values in the same order as the blocking SaveTestimonials call.
            Me.InvokeAsync("SaveTestimonials", New Object() {Username, Password, LoggedonUserID, Testimonial}, Me.SaveTestimonialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveTestimonialsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveTestimonialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveTestimonialsCompleted(Me, New SaveTestimonialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the request body is an empty GetSettings wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSettings() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, that is zero elements;
            ' Invoke still needs an array even when there is nothing to send.
            Dim results() As Object = Me.Invoke("GetSettings", New Object(-1) {})
            ' As with GetMCRequests, a reply without a DataSet gives Nothing here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSettingsAsync()
            ' Passes Nothing as userState, so concurrent GetSettings calls started this way cannot
            ' be told apart in the completed event.
            Me.GetSettingsAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetSettingsAsync(ByVal userState As Object)
            If (Me.GetSettingsOperationCompleted Is Nothing) Then
                Me.GetSettingsOperationCompleted = AddressOf Me.OnGetSettingsOperationCompleted
            End If
            ' Builds a fresh empty array on each call, matching the blocking form.
            Me.InvokeAsync("GetSettings", New Object(-1) {}, Me.GetSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSettingsCompleted(Me, New GetSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The response element is deserialised into sGeoCordinates by the XML serializer, which
        ''' maps it onto that type's serialisable members.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GeoCode2", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GeoCode2(ByVal UserName As String, ByVal Password As String, ByVal Addr As String, ByVal PropertyID As Integer) As sGeoCordinates
            ' The parameter order is UserName, Password, Addr, PropertyID; note that UserName uses
            ' a capital N here, and that spelling becomes the element name.
            Dim results() As Object = Me.Invoke("GeoCode2", New Object() {UserName, Password, Addr, PropertyID})
            ' Element 0 holds the deserialised sGeoCordinates reply.
            Return CType(results(0),sGeoCordinates)
        End Function
        
        Public Overloads Sub GeoCode2Async(ByVal UserName As String, ByVal Password As String, ByVal Addr As String, ByVal PropertyID As Integer)
            Me.GeoCode2Async(UserName, Password, Addr, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GeoCode2Async(ByVal UserName As String, ByVal Password As String, ByVal Addr As String, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GeoCode2OperationCompleted Is Nothing) Then
                Me.GeoCode2OperationCompleted = AddressOf Me.OnGeoCode2OperationCompleted
            End If
            ' Sends the same four values as the blocking GeoCode2 call; the result reaches
            ' handlers through GeoCode2Completed.
            Me.InvokeAsync("GeoCode2", New Object() {UserName, Password, Addr, PropertyID}, Me.GeoCode2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGeoCode2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GeoCode2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GeoCode2Completed(Me, New GeoCode2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The last parameter is named userID in lower camel case, which is the element name the
        ''' request will carry.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteProperty(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal userID As Integer) As String
            ' Four values: PropertyID comes before userID, and both are Integers, so transposing
            ' them would compile yet send each value under the wrong element.
            Dim results() As Object = Me.Invoke("DeleteProperty", New Object() {UserName, Password, PropertyID, userID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeletePropertyAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal userID As Integer)
            Me.DeletePropertyAsync(UserName, Password, PropertyID, userID, Nothing)
        End Sub
        
        Public Overloads Sub DeletePropertyAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal userID As Integer, ByVal userState As Object)
            If (Me.DeletePropertyOperationCompleted Is Nothing) Then
                Me.DeletePropertyOperationCompleted = AddressOf Me.OnDeletePropertyOperationCompleted
            End If
            ' Uses the same positional packing as the blocking DeleteProperty call.
            Me.InvokeAsync("DeleteProperty", New Object() {UserName, Password, PropertyID, userID}, Me.DeletePropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeletePropertyOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePropertyCompleted(Me, New DeletePropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UserID is typed String here, unlike the Integer IDs of the other operations, so it is
        ''' serialised as text; IsHTML and CopyToSelf are sent as XML boolean values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SendWOEmail", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendWOEmail(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal WOID As Integer, ByVal IsHTML As Boolean, ByVal EmailBody As String, ByVal CopyToSelf As Boolean) As String
            ' Seven values at zero-based positions 0 to 6: Username, Password, UserID, WOID,
            ' IsHTML, EmailBody, CopyToSelf; the two Booleans sit at 4 and 6 and would compile
            ' unchanged if swapped.
            Dim results() As Object = Me.Invoke("SendWOEmail", New Object() {Username, Password, UserID, WOID, IsHTML, EmailBody, CopyToSelf})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendWOEmailAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal WOID As Integer, ByVal IsHTML As Boolean, ByVal EmailBody As String, ByVal CopyToSelf As Boolean)
            Me.SendWOEmailAsync(Username, Password, UserID, WOID, IsHTML, EmailBody, CopyToSelf, Nothing)
        End Sub
        
        Public Overloads Sub SendWOEmailAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal WOID As Integer, ByVal IsHTML As Boolean, ByVal EmailBody As String, ByVal CopyToSelf As Boolean, ByVal userState As Object)
            If (Me.SendWOEmailOperationCompleted Is Nothing) Then
                Me.SendWOEmailOperationCompleted = AddressOf Me.OnSendWOEmailOperationCompleted
            End If
            ' The async form packs the same seven values in the same order, and the reply String
            ' reaches handlers through SendWOEmailCompleted.
            Me.InvokeAsync("SendWOEmail", New Object() {Username, Password, UserID, WOID, IsHTML, EmailBody, CopyToSelf}, Me.SendWOEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendWOEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendWOEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendWOEmailCompleted(Me, New SendWOEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MCUserID precedes OwnerUserID here, the reverse of the order MCApproveOrDeny uses, so
        ''' arguments must follow each method's own signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerContactDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerContactDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer) As strucOwnerContactDetails
            Dim results() As Object = Me.Invoke("GetOwnerContactDetails", New Object() {Username, Password, MCUserID, OwnerUserID})
            ' Element 0 is the response already mapped onto strucOwnerContactDetails by the
            ' serializer.
            Return CType(results(0),strucOwnerContactDetails)
        End Function
        
        Public Overloads Sub GetOwnerContactDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer)
            Me.GetOwnerContactDetailsAsync(Username, Password, MCUserID, OwnerUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetOwnerContactDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal userState As Object)
            If (Me.GetOwnerContactDetailsOperationCompleted Is Nothing) Then
                Me.GetOwnerContactDetailsOperationCompleted = AddressOf Me.OnGetOwnerContactDetailsOperationCompleted
            End If
            ' Sends the same four values in the same order as the blocking call.
            Me.InvokeAsync("GetOwnerContactDetails", New Object() {Username, Password, MCUserID, OwnerUserID}, Me.GetOwnerContactDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerContactDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOwnerContactDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwnerContactDetailsCompleted(Me, New GetOwnerContactDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second parameter is OriginalPassword rather than Password, so the request element
        ''' uses that name; LoggedOnUserID is a String here, and dsUser is serialised whole, schema
        ''' and data, into the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveUserDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveUserDetails(ByVal Username As String, ByVal OriginalPassword As String, ByVal LoggedOnUserID As String, ByVal dsUser As System.Data.DataSet) As Integer
            Dim results() As Object = Me.Invoke("SaveUserDetails", New Object() {Username, OriginalPassword, LoggedOnUserID, dsUser})
            ' The Integer result converts Nothing to 0, so a reply without a value cannot be told
            ' apart from a real zero.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SaveUserDetailsAsync(ByVal Username As String, ByVal OriginalPassword As String, ByVal LoggedOnUserID As String, ByVal dsUser As System.Data.DataSet)
            Me.SaveUserDetailsAsync(Username, OriginalPassword, LoggedOnUserID, dsUser, Nothing)
        End Sub
        
        Public Overloads Sub SaveUserDetailsAsync(ByVal Username As String, ByVal OriginalPassword As String, ByVal LoggedOnUserID As String, ByVal dsUser As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveUserDetailsOperationCompleted Is Nothing) Then
                Me.SaveUserDetailsOperationCompleted = AddressOf Me.OnSaveUserDetailsOperationCompleted
            End If
            ' The cached delegate points to OnSaveUserDetailsOperationCompleted, and it is the
            ' only link between starting this call and raising its completed event.
            Me.InvokeAsync("SaveUserDetails", New Object() {Username, OriginalPassword, LoggedOnUserID, dsUser}, Me.SaveUserDetailsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
