' Client-side SOAP calls to a remote service that counts and lists properties, adds a property,
' lists approved users, looks up booking form names, returns quotes, templates and exchange rates,
' and starts file uploads. Most operations follow one pattern. A blocking method packs its
' arguments into an Object array, passes it to Invoke and casts element 0 of the reply. A short
' Async overload forwards with a Nothing userState. A full Async overload lazily caches a
' completion delegate and calls InvokeAsync, and a private On...Completed handler turns the raw
' completion data into a typed event. The calls share only those cached delegates and the event
' subscribers.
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
        Public Overloads Sub UploadFileAsync(ByVal f() As Byte, ByVal fileName As String, ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal ImageType As Integer, ByVal UserID As Integer, ByVal TopBanner As Boolean, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal FileUploadComment As String, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous upload and then
            ' reused. Every later UploadFile call posts back through the same handler, and the
            ' Nothing check lets the field start out empty.
            If (Me.UploadFileOperationCompleted Is Nothing) Then
                Me.UploadFileOperationCompleted = AddressOf Me.OnUploadFileOperationCompleted
            End If
            ' The eleven values must be in the same order as the UploadFile parameters, because
            ' the wrapped literal binding writes them as child elements by position. The byte
            ' array f is written as base64 text in the message body. userState comes back
            ' unchanged in the completion arguments and is also what CancelAsync uses to pick out
            ' this call.
            Me.InvokeAsync("UploadFile", New Object() {f, fileName, PropertyID, UserName, Password, ImageType, UserID, TopBanner, InvoiceRowID, BookingID, FileUploadComment}, Me.UploadFileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether the call succeeded, faulted or was cancelled.
        ''' arg is typed as Object because it arrives through a SendOrPostCallback, and it holds the
        ''' framework's InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnUploadFileOperationCompleted(ByVal arg As Object)
            ' UploadFileCompletedEvent is the hidden delegate field Visual Basic creates for the
            ' UploadFileCompleted event. When nobody has subscribed it is Nothing, and the outcome
            ' of the call, including any error, is dropped silently.
            If (Not (Me.UploadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed argument
                ' class, so subscribers read the reply there rather than from the raw object
                ' array.
                RaiseEvent UploadFileCompleted(Me, New UploadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetPropertyCount", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyCount(ByVal UserID As Integer) As sPropertyCount
            ' Invoke blocks until the reply arrives and returns the output values as an array
            ' whose element 0 is the return value. A SOAP fault or transport failure surfaces here
            ' as an exception, not as a result. For UserID 42 the request array is {42}.
            Dim results() As Object = Me.Invoke("GetPropertyCount", New Object() {UserID})
            ' The cast works because the XmlSerializer has already built an sPropertyCount from
            ' the response element, so no conversion happens here.
            Return CType(results(0),sPropertyCount)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyCountAsync(ByVal UserID As Integer)
            ' Forwards with a Nothing userState. Callers that run several counts at once and need
            ' to tell the replies apart should use the overload that takes a state object.
            Me.GetPropertyCountAsync(UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyCountAsync(ByVal UserID As Integer, ByVal userState As Object)
            ' Same one-time delegate setup as the upload path, so every GetPropertyCount
            ' completion goes through one cached handler.
            If (Me.GetPropertyCountOperationCompleted Is Nothing) Then
                Me.GetPropertyCountOperationCompleted = AddressOf Me.OnGetPropertyCountOperationCompleted
            End If
            ' The one-element array mirrors the single UserID parameter. The operation name string
            ' must match the proxy method name exactly, because it is used to look up that
            ' method's SOAP metadata.
            Me.InvokeAsync("GetPropertyCount", New Object() {UserID}, Me.GetPropertyCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyCountOperationCompleted(ByVal arg As Object)
            ' With no subscriber the reply is discarded, so starting this call without first
            ' attaching a GetPropertyCountCompleted handler gives the caller nothing back.
            If (Not (Me.GetPropertyCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments wrap the same results array that the blocking version reads
                ' element 0 from.
                RaiseEvent GetPropertyCountCompleted(Me, New GetPropertyCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/AddNewProperty", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewProperty(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal OwnerUserID As Integer, ByVal Sleeps As Integer, ByVal PropertyName As String, ByVal RentalHome As Boolean, ByVal Area As Integer, ByVal Bedrooms As Integer, ByVal Bathrooms As String, ByVal Price As String, ByVal AOAProperty As Boolean, ByVal AOACategory As Integer) As Integer
            ' Thirteen values in parameter order. Bathrooms and Price are strings, so any number
            ' formatting is left to the caller. Swapping two adjacent Integer arguments such as
            ' Area and Bedrooms would still compile and send wrong data.
            Dim results() As Object = Me.Invoke("AddNewProperty", New Object() {UserName, Password, LoggedOnUserID, OwnerUserID, Sleeps, PropertyName, RentalHome, Area, Bedrooms, Bathrooms, Price, AOAProperty, AOACategory})
            ' With Option Strict Off the Object-to-Integer conversion is allowed, and if the reply
            ' element came back as Nothing, CType yields 0 rather than raising an error.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewPropertyAsync(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal OwnerUserID As Integer, ByVal Sleeps As Integer, ByVal PropertyName As String, ByVal RentalHome As Boolean, ByVal Area As Integer, ByVal Bedrooms As Integer, ByVal Bathrooms As String, ByVal Price As String, ByVal AOAProperty As Boolean, ByVal AOACategory As Integer)
            ' Forwards every argument unchanged and adds a Nothing userState, so the completion
            ' arrives with UserState Nothing.
            Me.AddNewPropertyAsync(UserName, Password, LoggedOnUserID, OwnerUserID, Sleeps, PropertyName, RentalHome, Area, Bedrooms, Bathrooms, Price, AOAProperty, AOACategory, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewPropertyAsync(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal OwnerUserID As Integer, ByVal Sleeps As Integer, ByVal PropertyName As String, ByVal RentalHome As Boolean, ByVal Area As Integer, ByVal Bedrooms As Integer, ByVal Bathrooms As String, ByVal Price As String, ByVal AOAProperty As Boolean, ByVal AOACategory As Integer, ByVal userState As Object)
            ' The AddNewProperty delegate is cached on the first asynchronous call and shared by
            ' all later ones.
            If (Me.AddNewPropertyOperationCompleted Is Nothing) Then
                Me.AddNewPropertyOperationCompleted = AddressOf Me.OnAddNewPropertyOperationCompleted
            End If
            ' Same thirteen-value array as the blocking call. Keeping the two arrays identical
            ' matters, because a change to one and not the other would make the sync and async
            ' paths send different messages.
            Me.InvokeAsync("AddNewProperty", New Object() {UserName, Password, LoggedOnUserID, OwnerUserID, Sleeps, PropertyName, RentalHome, Area, Bedrooms, Bathrooms, Price, AOAProperty, AOACategory}, Me.AddNewPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewPropertyOperationCompleted(ByVal arg As Object)
            ' Skips raising when the AddNewPropertyCompleted event has no handlers, so a failed
            ' add goes unnoticed unless someone is listening.
            If (Not (Me.AddNewPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new integer result is reachable only through the typed event arguments, not
                ' through any return value of the Async method.
                RaiseEvent AddNewPropertyCompleted(Me, New AddNewPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetApprovedUsers", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetApprovedUsers(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As System.Data.DataSet
            ' The credentials travel as ordinary parameters inside each request body. Every call
            ' carries them itself rather than relying on a session held by the proxy.
            Dim results() As Object = Me.Invoke("GetApprovedUsers", New Object() {UserName, Password, LoggedOnUserID})
            ' A DataSet returned by the service is rebuilt on the client from its serialized form.
            ' If the reply element is empty, the cast gives Nothing, so callers should check
            ' before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetApprovedUsersAsync(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer)
            ' Forwards with a Nothing userState to the full overload.
            Me.GetApprovedUsersAsync(UserName, Password, LoggedOnUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetApprovedUsersAsync(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal userState As Object)
            ' The GetApprovedUsers delegate is assigned once and reused for each later
            ' asynchronous call.
            If (Me.GetApprovedUsersOperationCompleted Is Nothing) Then
                Me.GetApprovedUsersOperationCompleted = AddressOf Me.OnGetApprovedUsersOperationCompleted
            End If
            ' The three-value array matches the parameter order of the blocking GetApprovedUsers
            ' call, so both paths send the same message.
            Me.InvokeAsync("GetApprovedUsers", New Object() {UserName, Password, LoggedOnUserID}, Me.GetApprovedUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetApprovedUsersOperationCompleted(ByVal arg As Object)
            ' Nothing is raised, and the DataSet is dropped, when the GetApprovedUsersCompleted
            ' event has no subscribers.
            If (Not (Me.GetApprovedUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel alongside the results, so a handler should inspect
                ' them before trusting the returned DataSet.
                RaiseEvent GetApprovedUsersCompleted(Me, New GetApprovedUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetMCAndSupplierPropertyList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCAndSupplierPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Username is spelled with a lower-case n here, unlike some other operations. The
            ' argument's position, not its name, decides where it lands in the request.
            Dim results() As Object = Me.Invoke("GetMCAndSupplierPropertyList", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMCAndSupplierPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetMCAndSupplierPropertyListAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMCAndSupplierPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' The GetMCAndSupplierPropertyList delegate is set up lazily on the first asynchronous
            ' call.
            If (Me.GetMCAndSupplierPropertyListOperationCompleted Is Nothing) Then
                Me.GetMCAndSupplierPropertyListOperationCompleted = AddressOf Me.OnGetMCAndSupplierPropertyListOperationCompleted
            End If
            ' Sends the same three values in the same order as the blocking call.
            Me.InvokeAsync("GetMCAndSupplierPropertyList", New Object() {Username, Password, UserID}, Me.GetMCAndSupplierPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCAndSupplierPropertyListOperationCompleted(ByVal arg As Object)
            ' No subscriber means the reply is discarded without any error being surfaced.
            If (Not (Me.GetMCAndSupplierPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in the operation's own typed argument class before
                ' raising the event.
                RaiseEvent GetMCAndSupplierPropertyListCompleted(Me, New GetMCAndSupplierPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetAuthorisedMCsPropertyList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuthorisedMCsPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer) As System.Data.DataSet
            ' MCUserIDtoFetch follows UserID as a separate Integer. Swapping the two in this array
            ' would silently query a different user, because both have the same type.
            Dim results() As Object = Me.Invoke("GetAuthorisedMCsPropertyList", New Object() {Username, Password, UserID, MCUserIDtoFetch})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAuthorisedMCsPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer)
            ' Passes all four values on and adds a Nothing userState.
            Me.GetAuthorisedMCsPropertyListAsync(Username, Password, UserID, MCUserIDtoFetch, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAuthorisedMCsPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer, ByVal userState As Object)
            ' The GetAuthorisedMCsPropertyList delegate is created on first use and cached for
            ' later calls.
            If (Me.GetAuthorisedMCsPropertyListOperationCompleted Is Nothing) Then
                Me.GetAuthorisedMCsPropertyListOperationCompleted = AddressOf Me.OnGetAuthorisedMCsPropertyListOperationCompleted
            End If
            ' Sends the same four-value array as the blocking version.
            Me.InvokeAsync("GetAuthorisedMCsPropertyList", New Object() {Username, Password, UserID, MCUserIDtoFetch}, Me.GetAuthorisedMCsPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAuthorisedMCsPropertyListOperationCompleted(ByVal arg As Object)
            ' Raises only if GetAuthorisedMCsPropertyListCompleted has handlers attached;
            ' otherwise the result is lost.
            If (Not (Me.GetAuthorisedMCsPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies results, error, cancellation flag and user state into the typed
                ' arguments.
                RaiseEvent GetAuthorisedMCsPropertyListCompleted(Me, New GetAuthorisedMCsPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetPropertyList2", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyList2(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal FetchUserID As Integer, ByVal XCO As Decimal, ByVal YCO As Decimal) As System.Data.DataSet
            ' XCO and YCO are Decimal values, which the XmlSerializer writes as exact decimal
            ' text, so the client adds no floating-point rounding. For example, with FetchUserID
            ' 7, XCO 1.5 and YCO -2.25 the array ends {…, 7, 1.5D, -2.25D}.
            Dim results() As Object = Me.Invoke("GetPropertyList2", New Object() {UserName, Password, LoggedOnUserID, FetchUserID, XCO, YCO})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyList2Async(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal FetchUserID As Integer, ByVal XCO As Decimal, ByVal YCO As Decimal)
            ' Forwards all six values with a Nothing userState.
            Me.GetPropertyList2Async(UserName, Password, LoggedOnUserID, FetchUserID, XCO, YCO, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyList2Async(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal FetchUserID As Integer, ByVal XCO As Decimal, ByVal YCO As Decimal, ByVal userState As Object)
            ' Caches the GetPropertyList2 completion delegate on the first asynchronous call.
            If (Me.GetPropertyList2OperationCompleted Is Nothing) Then
                Me.GetPropertyList2OperationCompleted = AddressOf Me.OnGetPropertyList2OperationCompleted
            End If
            ' The six values keep the same order as the blocking call, with LoggedOnUserID before
            ' FetchUserID.
            Me.InvokeAsync("GetPropertyList2", New Object() {UserName, Password, LoggedOnUserID, FetchUserID, XCO, YCO}, Me.GetPropertyList2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyList2OperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the DataSet from this call is thrown away.
            If (Not (Me.GetPropertyList2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the results to GetPropertyList2Completed handlers through the typed
                ' argument class.
                RaiseEvent GetPropertyList2Completed(Me, New GetPropertyList2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetGooglePropertyList", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGooglePropertyList(ByVal UserID As Integer) As System.Data.DataSet
            ' Takes only a UserID and sends no credentials, so the request array holds a single
            ' value, for example {15}.
            Dim results() As Object = Me.Invoke("GetGooglePropertyList", New Object() {UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGooglePropertyListAsync(ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetGooglePropertyListAsync(UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGooglePropertyListAsync(ByVal UserID As Integer, ByVal userState As Object)
            ' The GetGooglePropertyList delegate is created once and reused.
            If (Me.GetGooglePropertyListOperationCompleted Is Nothing) Then
                Me.GetGooglePropertyListOperationCompleted = AddressOf Me.OnGetGooglePropertyListOperationCompleted
            End If
            ' Sends the same one-element array as the blocking call.
            Me.InvokeAsync("GetGooglePropertyList", New Object() {UserID}, Me.GetGooglePropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGooglePropertyListOperationCompleted(ByVal arg As Object)
            ' Drops the result when no GetGooglePropertyListCompleted handler is attached.
            If (Not (Me.GetGooglePropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in the operation's typed argument class.
                RaiseEvent GetGooglePropertyListCompleted(Me, New GetGooglePropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetPropertyListSummary", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyListSummary(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Same credential-plus-UserID shape as GetApprovedUsers; the returned DataSet is cast
            ' from reply element 0.
            Dim results() As Object = Me.Invoke("GetPropertyListSummary", New Object() {UserName, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyListSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetPropertyListSummaryAsync(UserName, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyListSummaryAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' The GetPropertyListSummary delegate is assigned on the first asynchronous call only.
            If (Me.GetPropertyListSummaryOperationCompleted Is Nothing) Then
                Me.GetPropertyListSummaryOperationCompleted = AddressOf Me.OnGetPropertyListSummaryOperationCompleted
            End If
            ' Sends the same three-value array as the blocking call.
            Me.InvokeAsync("GetPropertyListSummary", New Object() {UserName, Password, UserID}, Me.GetPropertyListSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyListSummaryOperationCompleted(ByVal arg As Object)
            ' Without subscribers the summary DataSet is discarded.
            If (Not (Me.GetPropertyListSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetPropertyListSummaryCompleted with the wrapped results.
                RaiseEvent GetPropertyListSummaryCompleted(Me, New GetPropertyListSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/getBookingFormName", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getBookingFormName(ByVal PropertyID As Integer, ByVal UserID As Integer) As String
            ' The name passed to Invoke keeps the lower-case getBookingFormName spelling, because
            ' it must equal the proxy method name used for the metadata lookup.
            Dim results() As Object = Me.Invoke("getBookingFormName", New Object() {PropertyID, UserID})
            ' A missing or nil string element comes back as Nothing, which CType passes through
            ' unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getBookingFormNameAsync(ByVal PropertyID As Integer, ByVal UserID As Integer)
            ' Forwards PropertyID and UserID with a Nothing userState.
            Me.getBookingFormNameAsync(PropertyID, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getBookingFormNameAsync(ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal userState As Object)
            ' The getBookingFormName delegate is cached in the same way as the other operations,
            ' using the lower-case spelling throughout.
            If (Me.getBookingFormNameOperationCompleted Is Nothing) Then
                Me.getBookingFormNameOperationCompleted = AddressOf Me.OngetBookingFormNameOperationCompleted
            End If
            ' Sends the two values in the same order as the blocking call, PropertyID first.
            Me.InvokeAsync("getBookingFormName", New Object() {PropertyID, UserID}, Me.getBookingFormNameOperationCompleted, userState)
        End Sub
        
        Private Sub OngetBookingFormNameOperationCompleted(ByVal arg As Object)
            ' The string result is dropped when no getBookingFormNameCompleted handler is
            ' attached.
            If (Not (Me.getBookingFormNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the string reply as element 0 of Results.
                RaiseEvent getBookingFormNameCompleted(Me, New getBookingFormNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/EmptyFunction", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmptyFunction() As strucQuoteTags
            ' New Object(-1) {} is a zero-length array, because in Visual Basic the bound is the
            ' last index. A bound of -1 means no elements, which matches an operation that takes
            ' no parameters.
            Dim results() As Object = Me.Invoke("EmptyFunction", New Object(-1) {})
            ' The reply is cast to strucQuoteTags even though nothing is sent, so the service
            ' alone decides the content.
            Return CType(results(0),strucQuoteTags)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EmptyFunctionAsync()
            ' Forwards with a Nothing userState.
            Me.EmptyFunctionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EmptyFunctionAsync(ByVal userState As Object)
            ' The EmptyFunction delegate is created once on the first asynchronous call.
            If (Me.EmptyFunctionOperationCompleted Is Nothing) Then
                Me.EmptyFunctionOperationCompleted = AddressOf Me.OnEmptyFunctionOperationCompleted
            End If
            ' Passes the same empty argument array as the blocking call.
            Me.InvokeAsync("EmptyFunction", New Object(-1) {}, Me.EmptyFunctionOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmptyFunctionOperationCompleted(ByVal arg As Object)
            ' No subscriber means the strucQuoteTags reply is discarded.
            If (Not (Me.EmptyFunctionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises EmptyFunctionCompleted with the wrapped results.
                RaiseEvent EmptyFunctionCompleted(Me, New EmptyFunctionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/WebGetQuotes", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebGetQuotes(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dtArrive As Date, ByVal dtDepart As Date, ByVal PoolHeat As Boolean, ByVal SpecificPropertyID As Integer, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal SuperSiteAgentID As Integer, ByVal OverrideRateSetID As Integer, ByVal ReturnTopX As Integer) As System.Data.DataSet
            ' Twelve values in parameter order. dtArrive and dtDepart are Date values written as
            ' xs:dateTime, so the Kind of each value decides whether an offset or a Z is written.
            Dim results() As Object = Me.Invoke("WebGetQuotes", New Object() {Username, Password, UserID, dtArrive, dtDepart, PoolHeat, SpecificPropertyID, Bedrooms, Sleeps, SuperSiteAgentID, OverrideRateSetID, ReturnTopX})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WebGetQuotesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dtArrive As Date, ByVal dtDepart As Date, ByVal PoolHeat As Boolean, ByVal SpecificPropertyID As Integer, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal SuperSiteAgentID As Integer, ByVal OverrideRateSetID As Integer, ByVal ReturnTopX As Integer)
            ' Forwards all twelve values with a Nothing userState.
            Me.WebGetQuotesAsync(Username, Password, UserID, dtArrive, dtDepart, PoolHeat, SpecificPropertyID, Bedrooms, Sleeps, SuperSiteAgentID, OverrideRateSetID, ReturnTopX, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WebGetQuotesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dtArrive As Date, ByVal dtDepart As Date, ByVal PoolHeat As Boolean, ByVal SpecificPropertyID As Integer, ByVal Bedrooms As Integer, ByVal Sleeps As Integer, ByVal SuperSiteAgentID As Integer, ByVal OverrideRateSetID As Integer, ByVal ReturnTopX As Integer, ByVal userState As Object)
            ' The WebGetQuotes delegate is created lazily and reused for every later asynchronous
            ' quote request.
            If (Me.WebGetQuotesOperationCompleted Is Nothing) Then
                Me.WebGetQuotesOperationCompleted = AddressOf Me.OnWebGetQuotesOperationCompleted
            End If
            ' Sends the same twelve-value array as the blocking call; any reordering here must
            ' also be made there.
            Me.InvokeAsync("WebGetQuotes", New Object() {Username, Password, UserID, dtArrive, dtDepart, PoolHeat, SpecificPropertyID, Bedrooms, Sleeps, SuperSiteAgentID, OverrideRateSetID, ReturnTopX}, Me.WebGetQuotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebGetQuotesOperationCompleted(ByVal arg As Object)
            ' When no WebGetQuotesCompleted handler is attached, the quotes DataSet and any fault
            ' are discarded.
            If (Not (Me.WebGetQuotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the quotes through the typed arguments, with Error set
                ' instead if the call failed.
                RaiseEvent WebGetQuotesCompleted(Me, New WebGetQuotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetTemplates", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTemplates(ByVal Villa_Ref As Integer, ByVal Currency As enumCurrency, ByVal UserID As Integer) As String
            ' Currency is an enumCurrency value, which the XmlSerializer sends as the member name
            ' text rather than its number. Renaming an enum member therefore changes what the
            ' service receives.
            Dim results() As Object = Me.Invoke("GetTemplates", New Object() {Villa_Ref, Currency, UserID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTemplatesAsync(ByVal Villa_Ref As Integer, ByVal Currency As enumCurrency, ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetTemplatesAsync(Villa_Ref, Currency, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTemplatesAsync(ByVal Villa_Ref As Integer, ByVal Currency As enumCurrency, ByVal UserID As Integer, ByVal userState As Object)
            ' The GetTemplates delegate is assigned on first use only.
            If (Me.GetTemplatesOperationCompleted Is Nothing) Then
                Me.GetTemplatesOperationCompleted = AddressOf Me.OnGetTemplatesOperationCompleted
            End If
            ' Sends the same three-value array, with the enum value in second place.
            Me.InvokeAsync("GetTemplates", New Object() {Villa_Ref, Currency, UserID}, Me.GetTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTemplatesOperationCompleted(ByVal arg As Object)
            ' The template string is dropped when no GetTemplatesCompleted handler is attached.
            If (Not (Me.GetTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetTemplatesCompleted with the wrapped string result.
                RaiseEvent GetTemplatesCompleted(Me, New GetTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.example/GetExchangeRate", RequestNamespace:="http://cylavio.example/", ResponseNamespace:="http://cylavio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExchangeRate(ByVal FromCurrency As String, ByVal ToCurrency As String) As GetExchangeRateResult
            ' FromCurrency and ToCurrency are plain strings that pass through without validation,
            ' so whatever codes the caller supplies reach the service unchanged.
            Dim results() As Object = Me.Invoke("GetExchangeRate", New Object() {FromCurrency, ToCurrency})
            ' The cast succeeds because the serializer has already produced a
            ' GetExchangeRateResult from the reply element.
            Return CType(results(0),GetExchangeRateResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetExchangeRateAsync(ByVal FromCurrency As String, ByVal ToCurrency As String)
            ' Forwards to the overload that also takes a userState, passing Nothing, so the
            ' completion arrives with UserState Nothing.
            Me.GetExchangeRateAsync(FromCurrency, ToCurrency, Nothing)
        End Sub
        
    End Class
    
End Namespace
