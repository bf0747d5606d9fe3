' Exposes eleven remote SOAP operations as methods on the Cylavio client, each in a blocking form
' and an event-based asynchronous form. A blocking call passes its arguments, in declaration
' order, to the base class's Invoke, which serializes them into a document-literal wrapped request
' and returns the reply's values. The first reply value is cast to String or DataSet. An
' asynchronous call first stores a completion delegate in that operation's field if none is there
' yet. It then queues the request through InvokeAsync, and the matching On...Completed handler
' later turns the base class's completion arguments into an operation-specific event.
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
        ''' The attribute supplies the SOAPAction header value and the request and response
        ''' namespaces. Literal use with Wrapped style puts one element named after the method in
        ''' the body, with one child element per parameter. Both the asynchronous overloads below
        ''' and this method depend on this metadata.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveAgentPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveAgentPropertyList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyList As DataSet, ByVal MCView As Boolean) As String
            ' Invoke blocks until the reply arrives or the call fails. Its name argument must
            ' match this proxy method, whose parameter list drives serialization, so the array
            ' must list the values in exactly the declared order. Reordering either side would
            ' send values under the wrong element names. A SOAP fault or transport error is raised
            ' as an exception from this call rather than returned.
            Dim results() As Object = Me.Invoke("SaveAgentPropertyList", New Object() {Username, Password, MCUserID, dsPropertyList, MCView})
            ' Index 0 of the returned array holds the operation's return value. A nil element in
            ' the reply comes back as Nothing, so callers must allow for a Nothing string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards every argument unchanged and passes Nothing as
        ''' userState. Use the other overload to tell overlapping calls apart in the completion
        ''' event.
        ''' </summary>
        Public Overloads Sub SaveAgentPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyList As DataSet, ByVal MCView As Boolean)
            Me.SaveAgentPropertyListAsync(Username, Password, MCUserID, dsPropertyList, MCView, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels untouched to the completion event's UserState. Passing distinct values
        ''' lets one handler match results to the calls that produced them.
        ''' </summary>
        Public Overloads Sub SaveAgentPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyList As DataSet, ByVal MCView As Boolean, ByVal userState As Object)
            ' The completion delegate is created on first use and then kept in this field. Later
            ' calls reuse the same delegate instead of allocating a new one for each request.
            If (Me.SaveAgentPropertyListOperationCompleted Is Nothing) Then
                Me.SaveAgentPropertyListOperationCompleted = AddressOf Me.OnSaveAgentPropertyListOperationCompleted
            End If
            ' InvokeAsync returns at once and reads its metadata from the synchronous
            ' SaveAgentPropertyList method named here. The reply, error or cancellation is
            ' delivered later to the delegate stored above, and any failure arrives as Error
            ' rather than being thrown here.
            Me.InvokeAsync("SaveAgentPropertyList", New Object() {Username, Password, MCUserID, dsPropertyList, MCView}, Me.SaveAgentPropertyListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class invokes this callback when the queued request finishes. It posts the
        ''' callback to the synchronization context that was current when the call began, for
        ''' example the UI thread of a Windows Forms application.
        ''' </summary>
        Private Sub OnSaveAgentPropertyListOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing delegate, so no event arguments are built when nothing is
            ' subscribed. A result that arrives with no handler attached is dropped.
            If (Not (Me.SaveAgentPropertyListCompletedEvent) Is Nothing) Then
                ' The base class passes its completion data typed as Object. The cast recovers the
                ' Results array, Error, Cancelled flag and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps all four pieces in the operation's own event arguments and raises the
                ' event. Handlers should test Error and Cancelled before reading the result.
                RaiseEvent SaveAgentPropertyListCompleted(Me, New SaveAgentPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as above, returning a String. Besides the credentials and LoggedOnUserID,
        ''' it sends DomainName as a fourth element of the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBrandedLogo", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBrandedLogo(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DomainName As String) As String
            ' Argument order must match the declared parameters: Username, Password,
            ' LoggedOnUserID, DomainName. A nil reply element becomes Nothing through the cast
            ' below.
            Dim results() As Object = Me.Invoke("GetBrandedLogo", New Object() {Username, Password, LoggedOnUserID, DomainName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetBrandedLogoAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DomainName As String)
            Me.GetBrandedLogoAsync(Username, Password, LoggedOnUserID, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion delegate exactly as the other operations do. userState flows
        ''' through to GetBrandedLogoCompleted.
        ''' </summary>
        Public Overloads Sub GetBrandedLogoAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DomainName As String, ByVal userState As Object)
            If (Me.GetBrandedLogoOperationCompleted Is Nothing) Then
                Me.GetBrandedLogoOperationCompleted = AddressOf Me.OnGetBrandedLogoOperationCompleted
            End If
            ' Queues the request and returns immediately. Completion is routed to
            ' OnGetBrandedLogoOperationCompleted through the stored delegate.
            Me.InvokeAsync("GetBrandedLogo", New Object() {Username, Password, LoggedOnUserID, DomainName}, Me.GetBrandedLogoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBrandedLogoOperationCompleted(ByVal arg As Object)
            ' With no subscriber to GetBrandedLogoCompleted the result is discarded.
            If (Not (Me.GetBrandedLogoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBrandedLogoCompleted(Me, New GetBrandedLogoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that takes no parameters at all. No credentials are sent, so the
        ''' request body carries just the empty wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyTypes", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyTypes() As DataSet
            ' New Object(-1) {} declares an upper bound of -1, which gives an array of length 0.
            ' This tells Invoke there are no parameter values to serialize.
            Dim results() As Object = Me.Invoke("GetPropertyTypes", New Object(-1) {})
            ' The reply's DataSet is cast from Object. If the service returns nil, the caller
            ' receives Nothing instead of an empty DataSet.
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub GetPropertyTypesAsync()
            Me.GetPropertyTypesAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetPropertyTypesAsync(ByVal userState As Object)
            If (Me.GetPropertyTypesOperationCompleted Is Nothing) Then
                Me.GetPropertyTypesOperationCompleted = AddressOf Me.OnGetPropertyTypesOperationCompleted
            End If
            ' Uses the same zero-length argument array as the blocking form. The only per-call
            ' input is userState.
            Me.InvokeAsync("GetPropertyTypes", New Object(-1) {}, Me.GetPropertyTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyTypesOperationCompleted(ByVal arg As Object)
            ' Raises GetPropertyTypesCompleted only when a handler is attached.
            If (Not (Me.GetPropertyTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyTypesCompleted(Me, New GetPropertyTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one property's data as a DataSet, keyed by PropertyID and sent with the caller's
        ''' credentials and LoggedOnUserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyLocation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyLocation(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer) As DataSet
            ' Four values in declared order: Username, Password, LoggedOnUserID, PropertyID.
            Dim results() As Object = Me.Invoke("GetPropertyLocation", New Object() {Username, Password, LoggedOnUserID, PropertyID})
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub GetPropertyLocationAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer)
            Me.GetPropertyLocationAsync(Username, Password, LoggedOnUserID, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetPropertyLocationAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetPropertyLocationOperationCompleted Is Nothing) Then
                Me.GetPropertyLocationOperationCompleted = AddressOf Me.OnGetPropertyLocationOperationCompleted
            End If
            ' Same four values as the blocking call, queued without waiting. The delegate routes
            ' completion to OnGetPropertyLocationOperationCompleted.
            Me.InvokeAsync("GetPropertyLocation", New Object() {Username, Password, LoggedOnUserID, PropertyID}, Me.GetPropertyLocationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyLocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyLocationCompleted(Me, New GetPropertyLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet in one request, whereas SavePropertyLocation below sends the same
        ''' kind of update as separate scalar parameters. The DataSet is serialized into the request
        ''' as XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePropertyLocationDS", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePropertyLocationDS(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DSPropertyLocation As DataSet) As String
            ' The caller owns DSPropertyLocation, and the proxy passes it to Invoke without
            ' building or checking it first. The String reply is returned as is.
            Dim results() As Object = Me.Invoke("SavePropertyLocationDS", New Object() {Username, Password, LoggedOnUserID, DSPropertyLocation})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SavePropertyLocationDSAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DSPropertyLocation As DataSet)
            Me.SavePropertyLocationDSAsync(Username, Password, LoggedOnUserID, DSPropertyLocation, Nothing)
        End Sub
        
        Public Overloads Sub SavePropertyLocationDSAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DSPropertyLocation As DataSet, ByVal userState As Object)
            If (Me.SavePropertyLocationDSOperationCompleted Is Nothing) Then
                Me.SavePropertyLocationDSOperationCompleted = AddressOf Me.OnSavePropertyLocationDSOperationCompleted
            End If
            Me.InvokeAsync("SavePropertyLocationDS", New Object() {Username, Password, LoggedOnUserID, DSPropertyLocation}, Me.SavePropertyLocationDSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePropertyLocationDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SavePropertyLocationDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SavePropertyLocationDSCompleted(Me, New SavePropertyLocationDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes 23 parameters, all sent as individual elements. Several flags such as
        ''' BookingsOnly, Commercial, Furnished and LongTerm are typed Integer rather than Boolean,
        ''' so they serialize as numbers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePropertyLocation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePropertyLocation(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal PropertyName As String, ByVal BookingsOnly As Integer, ByVal Commercial As Integer, ByVal Furnished As Integer, ByVal LongTerm As Integer, ByVal LongTermMonthlyRent As Decimal, ByVal PropertyAddress1 As String, ByVal PropertyAddress2 As String, ByVal PropertyCity As String, ByVal PropertyCounty As String, ByVal PropertyState As String, ByVal PropertyCountry As String, ByVal PropertyZipCode As String, ByVal Xco As Decimal, ByVal Yco As Decimal, ByVal Telephone As String, ByVal Community As String, ByVal PropertyType As Integer, ByVal CommunityID As Integer) As String
            ' The 23 values must stay in declared order, from Username through CommunityID. Xco
            ' and Yco are Decimal, so they keep their exact decimal digits on the wire instead of
            ' being rounded as binary floating point.
            Dim results() As Object = Me.Invoke("SavePropertyLocation", New Object() {Username, Password, LoggedOnUserID, PropertyID, PropertyName, BookingsOnly, Commercial, Furnished, LongTerm, LongTermMonthlyRent, PropertyAddress1, PropertyAddress2, PropertyCity, PropertyCounty, PropertyState, PropertyCountry, PropertyZipCode, Xco, Yco, Telephone, Community, PropertyType, CommunityID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SavePropertyLocationAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal PropertyName As String, ByVal BookingsOnly As Integer, ByVal Commercial As Integer, ByVal Furnished As Integer, ByVal LongTerm As Integer, ByVal LongTermMonthlyRent As Decimal, ByVal PropertyAddress1 As String, ByVal PropertyAddress2 As String, ByVal PropertyCity As String, ByVal PropertyCounty As String, ByVal PropertyState As String, ByVal PropertyCountry As String, ByVal PropertyZipCode As String, ByVal Xco As Decimal, ByVal Yco As Decimal, ByVal Telephone As String, ByVal Community As String, ByVal PropertyType As Integer, ByVal CommunityID As Integer)
            ' Forwards all 23 values and adds Nothing as userState, the 24th argument of the full
            ' overload.
            Me.SavePropertyLocationAsync(Username, Password, LoggedOnUserID, PropertyID, PropertyName, BookingsOnly, Commercial, Furnished, LongTerm, LongTermMonthlyRent, PropertyAddress1, PropertyAddress2, PropertyCity, PropertyCounty, PropertyState, PropertyCountry, PropertyZipCode, Xco, Yco, Telephone, Community, PropertyType, CommunityID, Nothing)
        End Sub
        
        Public Overloads Sub SavePropertyLocationAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal PropertyName As String, ByVal BookingsOnly As Integer, ByVal Commercial As Integer, ByVal Furnished As Integer, ByVal LongTerm As Integer, ByVal LongTermMonthlyRent As Decimal, ByVal PropertyAddress1 As String, ByVal PropertyAddress2 As String, ByVal PropertyCity As String, ByVal PropertyCounty As String, ByVal PropertyState As String, ByVal PropertyCountry As String, ByVal PropertyZipCode As String, ByVal Xco As Decimal, ByVal Yco As Decimal, ByVal Telephone As String, ByVal Community As String, ByVal PropertyType As Integer, ByVal CommunityID As Integer, ByVal userState As Object)
            If (Me.SavePropertyLocationOperationCompleted Is Nothing) Then
                Me.SavePropertyLocationOperationCompleted = AddressOf Me.OnSavePropertyLocationOperationCompleted
            End If
            ' Queues the same 23-value array as the blocking call. Any change to the parameter
            ' list must be made in the blocking method, both asynchronous overloads and both
            ' arrays together.
            Me.InvokeAsync("SavePropertyLocation", New Object() {Username, Password, LoggedOnUserID, PropertyID, PropertyName, BookingsOnly, Commercial, Furnished, LongTerm, LongTermMonthlyRent, PropertyAddress1, PropertyAddress2, PropertyCity, PropertyCounty, PropertyState, PropertyCountry, PropertyZipCode, Xco, Yco, Telephone, Community, PropertyType, CommunityID}, Me.SavePropertyLocationOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePropertyLocationOperationCompleted(ByVal arg As Object)
            ' A missing SavePropertyLocationCompleted handler means the String reply is dropped.
            If (Not (Me.SavePropertyLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SavePropertyLocationCompleted(Me, New SavePropertyLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike GetPropertyLocation, this request sends no LoggedOnUserID, only the credentials
        ''' and PropertyID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyWebDisplayOptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyWebDisplayOptions(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer) As DataSet
            ' Three values in declared order: Username, Password, PropertyID. A nil reply yields
            ' Nothing.
            Dim results() As Object = Me.Invoke("GetPropertyWebDisplayOptions", New Object() {Username, Password, PropertyID})
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub GetPropertyWebDisplayOptionsAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer)
            Me.GetPropertyWebDisplayOptionsAsync(Username, Password, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetPropertyWebDisplayOptionsAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetPropertyWebDisplayOptionsOperationCompleted Is Nothing) Then
                Me.GetPropertyWebDisplayOptionsOperationCompleted = AddressOf Me.OnGetPropertyWebDisplayOptionsOperationCompleted
            End If
            ' Non-blocking form of the same three-value request. Completion flows to
            ' OnGetPropertyWebDisplayOptionsOperationCompleted.
            Me.InvokeAsync("GetPropertyWebDisplayOptions", New Object() {Username, Password, PropertyID}, Me.GetPropertyWebDisplayOptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyWebDisplayOptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyWebDisplayOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyWebDisplayOptionsCompleted(Me, New GetPropertyWebDisplayOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataSet counterpart of SavePropertyWebDisplayOptions, carrying the options in ds rather
        ''' than as separate arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePropertyWebDisplayOptionsDS", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePropertyWebDisplayOptionsDS(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal ds As DataSet) As String
            ' ds is sent as the fourth element after Username, Password and PropertyID. The proxy
            ' does not inspect its contents first.
            Dim results() As Object = Me.Invoke("SavePropertyWebDisplayOptionsDS", New Object() {Username, Password, PropertyID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SavePropertyWebDisplayOptionsDSAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal ds As DataSet)
            Me.SavePropertyWebDisplayOptionsDSAsync(Username, Password, PropertyID, ds, Nothing)
        End Sub
        
        Public Overloads Sub SavePropertyWebDisplayOptionsDSAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal ds As DataSet, ByVal userState As Object)
            If (Me.SavePropertyWebDisplayOptionsDSOperationCompleted Is Nothing) Then
                Me.SavePropertyWebDisplayOptionsDSOperationCompleted = AddressOf Me.OnSavePropertyWebDisplayOptionsDSOperationCompleted
            End If
            ' Queues the DataSet request without blocking. The caller should not change ds until
            ' the completion event fires, because serialization may happen after this method
            ' returns.
            Me.InvokeAsync("SavePropertyWebDisplayOptionsDS", New Object() {Username, Password, PropertyID, ds}, Me.SavePropertyWebDisplayOptionsDSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePropertyWebDisplayOptionsDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SavePropertyWebDisplayOptionsDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SavePropertyWebDisplayOptionsDSCompleted(Me, New SavePropertyWebDisplayOptionsDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes 12 parameters. HP_RatesNotes is the only String among the options, and the other
        ''' option values, including the HP_ flags and AllowReviews, are sent as Integers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePropertyWebDisplayOptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePropertyWebDisplayOptions(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal HP_ShowAvailability As Integer, ByVal HP_CalendarRows As Integer, ByVal HP_CalendarColumns As Integer, ByVal HP_ShowRates As Integer, ByVal HP_RatesNotes As String, ByVal HP_ShowQuoter As Integer, ByVal HP_ShowLocation As Integer, ByVal HP_BookingForm As Integer, ByVal AllowReviews As Integer) As String
            ' Order must match the signature: the credentials, then PropertyID, then
            ' HP_ShowAvailability through AllowReviews. Swapping two Integer arguments would
            ' compile, but it would store each value under the other's element name.
            Dim results() As Object = Me.Invoke("SavePropertyWebDisplayOptions", New Object() {Username, Password, PropertyID, HP_ShowAvailability, HP_CalendarRows, HP_CalendarColumns, HP_ShowRates, HP_RatesNotes, HP_ShowQuoter, HP_ShowLocation, HP_BookingForm, AllowReviews})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SavePropertyWebDisplayOptionsAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal HP_ShowAvailability As Integer, ByVal HP_CalendarRows As Integer, ByVal HP_CalendarColumns As Integer, ByVal HP_ShowRates As Integer, ByVal HP_RatesNotes As String, ByVal HP_ShowQuoter As Integer, ByVal HP_ShowLocation As Integer, ByVal HP_BookingForm As Integer, ByVal AllowReviews As Integer)
            ' Forwards all 12 values with Nothing as userState.
            Me.SavePropertyWebDisplayOptionsAsync(Username, Password, PropertyID, HP_ShowAvailability, HP_CalendarRows, HP_CalendarColumns, HP_ShowRates, HP_RatesNotes, HP_ShowQuoter, HP_ShowLocation, HP_BookingForm, AllowReviews, Nothing)
        End Sub
        
        Public Overloads Sub SavePropertyWebDisplayOptionsAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal HP_ShowAvailability As Integer, ByVal HP_CalendarRows As Integer, ByVal HP_CalendarColumns As Integer, ByVal HP_ShowRates As Integer, ByVal HP_RatesNotes As String, ByVal HP_ShowQuoter As Integer, ByVal HP_ShowLocation As Integer, ByVal HP_BookingForm As Integer, ByVal AllowReviews As Integer, ByVal userState As Object)
            If (Me.SavePropertyWebDisplayOptionsOperationCompleted Is Nothing) Then
                Me.SavePropertyWebDisplayOptionsOperationCompleted = AddressOf Me.OnSavePropertyWebDisplayOptionsOperationCompleted
            End If
            ' Queues the 12-value request and returns immediately. The result arrives through
            ' SavePropertyWebDisplayOptionsCompleted.
            Me.InvokeAsync("SavePropertyWebDisplayOptions", New Object() {Username, Password, PropertyID, HP_ShowAvailability, HP_CalendarRows, HP_CalendarColumns, HP_ShowRates, HP_RatesNotes, HP_ShowQuoter, HP_ShowLocation, HP_BookingForm, AllowReviews}, Me.SavePropertyWebDisplayOptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePropertyWebDisplayOptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SavePropertyWebDisplayOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SavePropertyWebDisplayOptionsCompleted(Me, New SavePropertyWebDisplayOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for the given MCUserID, using the same credential pair as the other
        ''' operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetStaffNames", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStaffNames(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
            Dim results() As Object = Me.Invoke("GetStaffNames", New Object() {Username, Password, MCUserID})
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub GetStaffNamesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.GetStaffNamesAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetStaffNamesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetStaffNamesOperationCompleted Is Nothing) Then
                Me.GetStaffNamesOperationCompleted = AddressOf Me.OnGetStaffNamesOperationCompleted
            End If
            ' Three values in declared order: Username, Password, MCUserID. Completion is routed
            ' to OnGetStaffNamesOperationCompleted.
            Me.InvokeAsync("GetStaffNames", New Object() {Username, Password, MCUserID}, Me.GetStaffNamesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStaffNamesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStaffNamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStaffNamesCompleted(Me, New GetStaffNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes 12 parameters mixing Integer filters, Date bounds, a TopResults count and three
        ''' Boolean switches. The Date values serialize as XML date-time elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingsAudit", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingsAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal BookingID As Integer) As DataSet
            ' Every filter is passed through unchanged. The proxy does not compare StartDate with
            ' EndDate, bound TopResults, or require any of GetInserts, GetUpdates and GetDeletions
            ' to be True.
            Dim results() As Object = Me.Invoke("GetBookingsAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, BookingID})
            Return CType(results(0),DataSet)
        End Function
        
        Public Overloads Sub GetBookingsAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal BookingID As Integer)
            ' Forwards all 12 filters with Nothing as userState.
            Me.GetBookingsAuditAsync(Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, BookingID, Nothing)
        End Sub
        
        Public Overloads Sub GetBookingsAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetBookingsAuditOperationCompleted Is Nothing) Then
                Me.GetBookingsAuditOperationCompleted = AddressOf Me.OnGetBookingsAuditOperationCompleted
            End If
            ' Queues the same 12-value array as the blocking form. A large audit result is
            ' deserialized off the caller's thread before the completion event is raised.
            Me.InvokeAsync("GetBookingsAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, BookingID}, Me.GetBookingsAuditOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingsAuditOperationCompleted(ByVal arg As Object)
            ' Only subscribers to GetBookingsAuditCompleted receive the DataSet. Without one, the
            ' deserialized result is discarded.
            If (Not (Me.GetBookingsAuditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base class's results, error, cancellation flag and userState into
                ' GetBookingsAuditCompletedEventArgs for the handler.
                RaiseEvent GetBookingsAuditCompleted(Me, New GetBookingsAuditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
