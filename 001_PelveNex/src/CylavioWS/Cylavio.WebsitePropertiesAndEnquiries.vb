Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first argument becomes the SOAPAction header. Wrapped parameters with Literal use
        ''' mean the request body is one element named after the operation, in the cylavio.net
        ''' namespace, with one child element per parameter named exactly as the parameter is named
        ''' here, so renaming a parameter changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetUserWebsitePropertyList2", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserWebsitePropertyList2(ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal PoolHeat As Boolean, ByVal BookingAgentID As Integer, ByVal PropertyType As Integer, ByVal Pool As Integer, ByVal SouthFacingPool As Integer, ByVal ConservationView As Integer, ByVal WaterView As Integer, ByVal PrivacyFence As Integer, ByVal CommunalGym As Integer, ByVal WiFi As Integer, ByVal Sleeps As Integer, ByVal Bedrooms As Integer, ByVal CommunityName As String, ByVal RandomNumber As String, ByVal CommunityID As Integer, ByVal CityID As Integer, ByVal StateID As Integer, ByVal CountryID As Integer, ByVal Spa As Integer, ByVal GamesRoom As Integer, ByVal GasFree As Integer, ByVal PropertyClass As Integer, ByVal GetMCID As Integer, ByVal XMLUser As Boolean, ByVal Term As Integer) As System.Data.DataSet
            ' Invoke finds this method's metadata by the name string, so the string must match the
            ' function name. The array must list all 28 arguments in signature order, because they
            ' are matched to parameters by position. The call blocks until the reply is read, and
            ' a SOAP fault or transport failure is thrown from here as an exception.
            Dim results() As Object = Me.Invoke("GetUserWebsitePropertyList2", New Object() {UserID, ArrivalDate, DepartureDate, PoolHeat, BookingAgentID, PropertyType, Pool, SouthFacingPool, ConservationView, WaterView, PrivacyFence, CommunalGym, WiFi, Sleeps, Bedrooms, CommunityName, RandomNumber, CommunityID, CityID, StateID, CountryID, Spa, GamesRoom, GasFree, PropertyClass, GetMCID, XMLUser, Term})
            ' With no ByRef parameters, the results array holds only the return value, so index 0
            ' is the DataSet rebuilt from the response.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This overload is for callers that do not need to tell concurrent calls apart. It
        ''' forwards every argument unchanged with Nothing as userState, so the completion event's
        ''' UserState is Nothing.
        ''' </summary>
        Public Overloads Sub GetUserWebsitePropertyList2Async(ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal PoolHeat As Boolean, ByVal BookingAgentID As Integer, ByVal PropertyType As Integer, ByVal Pool As Integer, ByVal SouthFacingPool As Integer, ByVal ConservationView As Integer, ByVal WaterView As Integer, ByVal PrivacyFence As Integer, ByVal CommunalGym As Integer, ByVal WiFi As Integer, ByVal Sleeps As Integer, ByVal Bedrooms As Integer, ByVal CommunityName As String, ByVal RandomNumber As String, ByVal CommunityID As Integer, ByVal CityID As Integer, ByVal StateID As Integer, ByVal CountryID As Integer, ByVal Spa As Integer, ByVal GamesRoom As Integer, ByVal GasFree As Integer, ByVal PropertyClass As Integer, ByVal GetMCID As Integer, ByVal XMLUser As Boolean, ByVal Term As Integer)
            Me.GetUserWebsitePropertyList2Async(UserID, ArrivalDate, DepartureDate, PoolHeat, BookingAgentID, PropertyType, Pool, SouthFacingPool, ConservationView, WaterView, PrivacyFence, CommunalGym, WiFi, Sleeps, Bedrooms, CommunityName, RandomNumber, CommunityID, CityID, StateID, CountryID, Spa, GamesRoom, GasFree, PropertyClass, GetMCID, XMLUser, Term, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once. The DataSet reaches the caller only through
        ''' GetUserWebsitePropertyList2Completed, so a handler has to be attached by the time the
        ''' reply arrives, or the result is not delivered.
        ''' </summary>
        Public Overloads Sub GetUserWebsitePropertyList2Async(ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal PoolHeat As Boolean, ByVal BookingAgentID As Integer, ByVal PropertyType As Integer, ByVal Pool As Integer, ByVal SouthFacingPool As Integer, ByVal ConservationView As Integer, ByVal WaterView As Integer, ByVal PrivacyFence As Integer, ByVal CommunalGym As Integer, ByVal WiFi As Integer, ByVal Sleeps As Integer, ByVal Bedrooms As Integer, ByVal CommunityName As String, ByVal RandomNumber As String, ByVal CommunityID As Integer, ByVal CityID As Integer, ByVal StateID As Integer, ByVal CountryID As Integer, ByVal Spa As Integer, ByVal GamesRoom As Integer, ByVal GasFree As Integer, ByVal PropertyClass As Integer, ByVal GetMCID As Integer, ByVal XMLUser As Boolean, ByVal Term As Integer, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and kept in this
            ' field, so later calls reuse it instead of building a new delegate each time.
            If (Me.GetUserWebsitePropertyList2OperationCompleted Is Nothing) Then
                Me.GetUserWebsitePropertyList2OperationCompleted = AddressOf Me.OnGetUserWebsitePropertyList2OperationCompleted
            End If
            ' The argument array is built exactly as in the blocking version. InvokeAsync later
            ' calls the stored delegate with an InvokeCompletedEventArgs. userState travels along
            ' unchanged, so a handler can match a reply to its request, and the base class uses
            ' the same value as the key for CancelAsync.
            Me.InvokeAsync("GetUserWebsitePropertyList2", New Object() {UserID, ArrivalDate, DepartureDate, PoolHeat, BookingAgentID, PropertyType, Pool, SouthFacingPool, ConservationView, WaterView, PrivacyFence, CommunalGym, WiFi, Sleeps, Bedrooms, CommunityName, RandomNumber, CommunityID, CityID, StateID, CountryID, Spa, GamesRoom, GasFree, PropertyClass, GetMCID, XMLUser, Term}, Me.GetUserWebsitePropertyList2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is typed Object because the framework invokes this through a SendOrPostCallback.
        ''' That callback runs on the synchronization context that was current when InvokeAsync was
        ''' called, so in a UI application the event is raised on the UI thread.
        ''' </summary>
        Private Sub OnGetUserWebsitePropertyList2OperationCompleted(ByVal arg As Object)
            ' GetUserWebsitePropertyList2CompletedEvent is the hidden backing field Visual Basic
            ' creates for the event. It is Nothing while no handler is attached, and then the
            ' reply, including any error, is discarded.
            If (Not (Me.GetUserWebsitePropertyList2CompletedEvent) Is Nothing) Then
                ' The framework hands this callback an InvokeCompletedEventArgs, which carries the
                ' raw Results array rather than a typed value.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation-specific args type receives all four pieces, so a handler can
                ' check Error and Cancelled before it reads the result.
                RaiseEvent GetUserWebsitePropertyList2Completed(Me, New GetUserWebsitePropertyList2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding as every operation in this class. Only the action URI and wrapper element
        ''' name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyDescriptionKeyElements", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyDescriptionKeyElements(ByVal PropertyID As Integer) As System.Data.DataSet
            ' A single integer goes out as the PropertyID child element. A DataSet return travels
            ' as an embedded XML schema plus data, so the client rebuilds tables it does not know
            ' in advance.
            Dim results() As Object = Me.Invoke("GetPropertyDescriptionKeyElements", New Object() {PropertyID})
            ' Index 0 is the only element, since the operation has one ByVal parameter and no
            ' output parameters.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passing Nothing here still lets CancelAsync target the call only through that same
        ''' Nothing value, so overlapping requests that need separate cancellation should use the
        ''' two-argument overload.
        ''' </summary>
        Public Overloads Sub GetPropertyDescriptionKeyElementsAsync(ByVal PropertyID As Integer)
            Me.GetPropertyDescriptionKeyElementsAsync(PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field for this operation is separate from the other operations' fields, so
        ''' calls to different operations never share a completion handler.
        ''' </summary>
        Public Overloads Sub GetPropertyDescriptionKeyElementsAsync(ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetPropertyDescriptionKeyElementsOperationCompleted Is Nothing) Then
                Me.GetPropertyDescriptionKeyElementsOperationCompleted = AddressOf Me.OnGetPropertyDescriptionKeyElementsOperationCompleted
            End If
            ' PropertyID is the sole positional argument. It must stay in step with the blocking
            ' call's array, since both describe the same request.
            Me.InvokeAsync("GetPropertyDescriptionKeyElements", New Object() {PropertyID}, Me.GetPropertyDescriptionKeyElementsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyDescriptionKeyElementsOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completed reply is dropped silently rather than stored.
            If (Not (Me.GetPropertyDescriptionKeyElementsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet is not unpacked here. It remains inside invokeArgs.Results for the
                ' typed args object to expose.
                RaiseEvent GetPropertyDescriptionKeyElementsCompleted(Me, New GetPropertyDescriptionKeyElementsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the one operation that sends and receives composite types. strucQuoteDetails and
        ''' sGetWebsitePropertyDetailsResults are written and read by XmlSerializer, so their public
        ''' members become child elements of the request and response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebsitePropertyDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebsitePropertyDetails(ByVal WebsiteUserID As Integer, ByVal OldTypeBookingAgentID As Integer, ByVal PropertyID As Integer, ByVal CalcQuote As Boolean, ByVal QuoteDetails As strucQuoteDetails, ByVal DescriptionSetID As Integer) As sGetWebsitePropertyDetailsResults
            ' CalcQuote and QuoteDetails are always sent together. Nothing here checks one against
            ' the other, so any dependency between them is decided by the service.
            Dim results() As Object = Me.Invoke("GetWebsitePropertyDetails", New Object() {WebsiteUserID, OldTypeBookingAgentID, PropertyID, CalcQuote, QuoteDetails, DescriptionSetID})
            ' The deserialized object is cast to sGetWebsitePropertyDetailsResults. If the reply
            ' holds a different type, CType throws InvalidCastException.
            Return CType(results(0),sGetWebsitePropertyDetailsResults)
        End Function
        
        ''' <summary>
        ''' Forwards all six arguments plus Nothing, so QuoteDetails is serialized even when
        ''' CalcQuote is False.
        ''' </summary>
        Public Overloads Sub GetWebsitePropertyDetailsAsync(ByVal WebsiteUserID As Integer, ByVal OldTypeBookingAgentID As Integer, ByVal PropertyID As Integer, ByVal CalcQuote As Boolean, ByVal QuoteDetails As strucQuoteDetails, ByVal DescriptionSetID As Integer)
            Me.GetWebsitePropertyDetailsAsync(WebsiteUserID, OldTypeBookingAgentID, PropertyID, CalcQuote, QuoteDetails, DescriptionSetID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the property-details call. The composite result arrives through
        ''' GetWebsitePropertyDetailsCompleted.
        ''' </summary>
        Public Overloads Sub GetWebsitePropertyDetailsAsync(ByVal WebsiteUserID As Integer, ByVal OldTypeBookingAgentID As Integer, ByVal PropertyID As Integer, ByVal CalcQuote As Boolean, ByVal QuoteDetails As strucQuoteDetails, ByVal DescriptionSetID As Integer, ByVal userState As Object)
            If (Me.GetWebsitePropertyDetailsOperationCompleted Is Nothing) Then
                Me.GetWebsitePropertyDetailsOperationCompleted = AddressOf Me.OnGetWebsitePropertyDetailsOperationCompleted
            End If
            ' QuoteDetails is placed in the Object array as it is at the moment of the call, and
            ' serialization happens later in the request pipeline.
            Me.InvokeAsync("GetWebsitePropertyDetails", New Object() {WebsiteUserID, OldTypeBookingAgentID, PropertyID, CalcQuote, QuoteDetails, DescriptionSetID}, Me.GetWebsitePropertyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWebsitePropertyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWebsitePropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error from a failed call is carried into the event args rather than thrown, so a
                ' fault in the asynchronous path reaches the program only through this event.
                RaiseEvent GetWebsitePropertyDetailsCompleted(Me, New GetWebsitePropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Username and Password are ordinary string parameters, sent as child elements of the
        ''' request body alongside the user ID, the date range and BookingID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyAvailabilityList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyAvailabilityList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal BookingID As Integer) As System.Data.DataSet
            ' The order Username, Password, UserID, ArrivalDate, DepartureDate, BookingID must
            ' match the signature, because Invoke pairs values with parameter definitions by
            ' position.
            Dim results() As Object = Me.Invoke("GetPropertyAvailabilityList", New Object() {Username, Password, UserID, ArrivalDate, DepartureDate, BookingID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPropertyAvailabilityListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal BookingID As Integer)
            Me.GetPropertyAvailabilityListAsync(Username, Password, UserID, ArrivalDate, DepartureDate, BookingID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The credentials are kept only inside the argument array for the duration of the call.
        ''' The proxy does not store them in any field.
        ''' </summary>
        Public Overloads Sub GetPropertyAvailabilityListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetPropertyAvailabilityListOperationCompleted Is Nothing) Then
                Me.GetPropertyAvailabilityListOperationCompleted = AddressOf Me.OnGetPropertyAvailabilityListOperationCompleted
            End If
            ' Each call builds a new argument array, so changing the caller's variables after this
            ' line does not alter the request.
            Me.InvokeAsync("GetPropertyAvailabilityList", New Object() {Username, Password, UserID, ArrivalDate, DepartureDate, BookingID}, Me.GetPropertyAvailabilityListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyAvailabilityListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyAvailabilityListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The availability DataSet stays boxed in Results until a handler reads it from
                ' the typed args.
                RaiseEvent GetPropertyAvailabilityListCompleted(Me, New GetPropertyAvailabilityListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a plain string, the simplest response shape in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDomainName", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDomainName(ByVal UserID As Integer) As String
            Dim results() As Object = Me.Invoke("GetDomainName", New Object() {UserID})
            ' If the response carries no value, CType of Nothing to String yields Nothing, not an
            ' empty string, so callers that compare with "" should also test for Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The string result is only available through GetDomainNameCompleted. This Sub itself
        ''' returns nothing.
        ''' </summary>
        Public Overloads Sub GetDomainNameAsync(ByVal UserID As Integer)
            Me.GetDomainNameAsync(UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetDomainNameAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetDomainNameOperationCompleted Is Nothing) Then
                Me.GetDomainNameOperationCompleted = AddressOf Me.OnGetDomainNameOperationCompleted
            End If
            ' UserID is the sole argument. The stored delegate routes the reply to
            ' OnGetDomainNameOperationCompleted.
            Me.InvokeAsync("GetDomainName", New Object() {UserID}, Me.GetDomainNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDomainNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDomainNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires once per completed call, whether it succeeded, failed or was
                ' cancelled.
                RaiseEvent GetDomainNameCompleted(Me, New GetDomainNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The integer result comes back as a boxed value inside the results array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCFromPropertyID", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCFromPropertyID(ByVal PropertyID As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetMCFromPropertyID", New Object() {PropertyID})
            ' CType unboxes the Integer. If results(0) were Nothing, CType would yield 0, which a
            ' caller could not tell apart from a genuine 0 reply.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetMCFromPropertyIDAsync(ByVal PropertyID As Integer)
            Me.GetMCFromPropertyIDAsync(PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking lookup for one property. The returned Integer arrives through
        ''' GetMCFromPropertyIDCompleted.
        ''' </summary>
        Public Overloads Sub GetMCFromPropertyIDAsync(ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetMCFromPropertyIDOperationCompleted Is Nothing) Then
                Me.GetMCFromPropertyIDOperationCompleted = AddressOf Me.OnGetMCFromPropertyIDOperationCompleted
            End If
            ' The argument array has one element, matching the single PropertyID parameter.
            Me.InvokeAsync("GetMCFromPropertyID", New Object() {PropertyID}, Me.GetMCFromPropertyIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCFromPropertyIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCFromPropertyIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The integer stays boxed in Results, and its unboxing is left to the typed args
                ' object.
                RaiseEvent GetMCFromPropertyIDCompleted(Me, New GetMCFromPropertyIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two integers go out as MCUserID and PropertyID elements, and a Boolean comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCManagesProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCManagesProperty(ByVal MCUserID As Integer, ByVal PropertyID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("MCManagesProperty", New Object() {MCUserID, PropertyID})
            ' CType to Boolean turns a Nothing value into False, so a missing value reads as a
            ' negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub MCManagesPropertyAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            Me.MCManagesPropertyAsync(MCUserID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two inputs as the blocking form. The Boolean answer is delivered only through
        ''' MCManagesPropertyCompleted.
        ''' </summary>
        Public Overloads Sub MCManagesPropertyAsync(ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.MCManagesPropertyOperationCompleted Is Nothing) Then
                Me.MCManagesPropertyOperationCompleted = AddressOf Me.OnMCManagesPropertyOperationCompleted
            End If
            Me.InvokeAsync("MCManagesProperty", New Object() {MCUserID, PropertyID}, Me.MCManagesPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCManagesPropertyOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the Boolean reply is never seen by the program.
            If (Not (Me.MCManagesPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCManagesPropertyCompleted(Me, New MCManagesPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes credentials plus a user ID and returns the composite strucMCContactDetails,
        ''' rebuilt by XmlSerializer from the response element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As strucMCContactDetails
            ' Username and Password precede UserID here, in the same order as the signature.
            Dim results() As Object = Me.Invoke("GetMCDetails", New Object() {Username, Password, UserID})
            ' The cast throws InvalidCastException if the deserialized object is not a
            ' strucMCContactDetails.
            Return CType(results(0),strucMCContactDetails)
        End Function
        
        Public Overloads Sub GetMCDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetMCDetailsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback delegate is created on the first call and then reused for every later
        ''' GetMCDetails request on this instance.
        ''' </summary>
        Public Overloads Sub GetMCDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetMCDetailsOperationCompleted Is Nothing) Then
                Me.GetMCDetailsOperationCompleted = AddressOf Me.OnGetMCDetailsOperationCompleted
            End If
            Me.InvokeAsync("GetMCDetails", New Object() {Username, Password, UserID}, Me.GetMCDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is set when the call was stopped through CancelAsync with the matching
                ' userState.
                RaiseEvent GetMCDetailsCompleted(Me, New GetMCDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as MCManagesProperty, but the first element is named UserID instead of
        ''' MCUserID. With wrapped literal parameters the two requests differ in XML even when the
        ''' numbers are identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UserHasRightsOverProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserHasRightsOverProperty(ByVal UserID As Integer, ByVal PropertyID As Integer) As Boolean
            ' Both integers are sent by position. Swapping them in the array would send a property
            ' ID as the user ID without any error here.
            Dim results() As Object = Me.Invoke("UserHasRightsOverProperty", New Object() {UserID, PropertyID})
            ' As with MCManagesProperty, a Nothing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UserHasRightsOverPropertyAsync(ByVal UserID As Integer, ByVal PropertyID As Integer)
            Me.UserHasRightsOverPropertyAsync(UserID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking rights check. The Boolean arrives through
        ''' UserHasRightsOverPropertyCompleted.
        ''' </summary>
        Public Overloads Sub UserHasRightsOverPropertyAsync(ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.UserHasRightsOverPropertyOperationCompleted Is Nothing) Then
                Me.UserHasRightsOverPropertyOperationCompleted = AddressOf Me.OnUserHasRightsOverPropertyOperationCompleted
            End If
            Me.InvokeAsync("UserHasRightsOverProperty", New Object() {UserID, PropertyID}, Me.UserHasRightsOverPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserHasRightsOverPropertyOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserHasRightsOverPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.UserState is whatever object the caller passed in, or Nothing when
                ' the short overload was used.
                RaiseEvent UserHasRightsOverPropertyCompleted(Me, New UserHasRightsOverPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UserID is declared as String here, unlike the Integer user IDs of the property
        ''' operations, so it is sent as text. FromDate and ToDate are sent as xs:dateTime values,
        ''' so any time-of-day part goes out too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEnquiries", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEnquiries(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date) As System.Data.DataSet
            ' The five values keep the signature order: credentials first, then the user ID, then
            ' the date range.
            Dim results() As Object = Me.Invoke("GetEnquiries", New Object() {Username, Password, UserID, FromDate, ToDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEnquiriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date)
            Me.GetEnquiriesAsync(Username, Password, UserID, FromDate, ToDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The date range is captured in the argument array at call time. The enquiries DataSet
        ''' arrives through GetEnquiriesCompleted.
        ''' </summary>
        Public Overloads Sub GetEnquiriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal userState As Object)
            If (Me.GetEnquiriesOperationCompleted Is Nothing) Then
                Me.GetEnquiriesOperationCompleted = AddressOf Me.OnGetEnquiriesOperationCompleted
            End If
            Me.InvokeAsync("GetEnquiries", New Object() {Username, Password, UserID, FromDate, ToDate}, Me.GetEnquiriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEnquiriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEnquiriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet of enquiries remains inside Results for the typed args to expose.
                RaiseEvent GetEnquiriesCompleted(Me, New GetEnquiriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a string rather than a Boolean. The proxy does not interpret it, so any success
        ''' or failure text comes from the service, while SOAP faults surface as exceptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteEnquiry", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteEnquiry(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal EnquiryID As Integer) As String
            Dim results() As Object = Me.Invoke("DeleteEnquiry", New Object() {Username, Password, UserID, EnquiryID})
            ' A Nothing reply stays Nothing after the cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteEnquiryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal EnquiryID As Integer)
            Me.DeleteEnquiryAsync(Username, Password, UserID, EnquiryID, Nothing)
        End Sub
        
        ''' <summary>
        ''' EnquiryID is sent as an integer, while UserID travels as a string, as in GetEnquiries.
        ''' </summary>
        Public Overloads Sub DeleteEnquiryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal EnquiryID As Integer, ByVal userState As Object)
            If (Me.DeleteEnquiryOperationCompleted Is Nothing) Then
                Me.DeleteEnquiryOperationCompleted = AddressOf Me.OnDeleteEnquiryOperationCompleted
            End If
            Me.InvokeAsync("DeleteEnquiry", New Object() {Username, Password, UserID, EnquiryID}, Me.DeleteEnquiryOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteEnquiryOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteEnquiryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This event reports the outcome of the deletion. Its absence of subscribers does
                ' not stop the deletion request itself, which was already sent by InvokeAsync.
                RaiseEvent DeleteEnquiryCompleted(Me, New DeleteEnquiryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors DeleteEnquiry with a QuoteID element in place of EnquiryID. The returned string
        ''' is passed through uninterpreted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteQuote", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteQuote(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal QuoteID As Integer) As String
            ' The quote identifier is the last positional argument, after the three string
            ' parameters.
            Dim results() As Object = Me.Invoke("DeleteQuote", New Object() {Username, Password, UserID, QuoteID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteQuoteAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal QuoteID As Integer)
            Me.DeleteQuoteAsync(Username, Password, UserID, QuoteID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field for this operation is created once, then reused for later DeleteQuote
        ''' calls on the same instance.
        ''' </summary>
        Public Overloads Sub DeleteQuoteAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal QuoteID As Integer, ByVal userState As Object)
            If (Me.DeleteQuoteOperationCompleted Is Nothing) Then
                Me.DeleteQuoteOperationCompleted = AddressOf Me.OnDeleteQuoteOperationCompleted
            End If
            Me.InvokeAsync("DeleteQuote", New Object() {Username, Password, UserID, QuoteID}, Me.DeleteQuoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteQuoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As in every handler in this class, the event args carry Results, Error,
                ' Cancelled and UserState from the framework unchanged.
                RaiseEvent DeleteQuoteCompleted(Me, New DeleteQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
