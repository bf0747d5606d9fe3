' Client-side SOAP proxy members that call a remote web service's booking, terms, schedule,
' version, property-list, IP-address and inventory operations. Each operation follows one pattern.
' A blocking function passes its arguments as an ordered object array to Invoke and casts the
' first returned element to the declared type. An Async overload without userState forwards
' Nothing to the full overload, which lazily stores a completion callback and calls InvokeAsync.
' That callback wraps the InvokeCompletedEventArgs in an operation-specific event args object and
' raises the matching Completed event. The async path relies on a synchronous method of the same
' name, because the operation-name string is used to look up its SOAP metadata.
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
        ''' The SOAP action, the wrapped parameter style and the literal use set here must match the
        ''' service description. Wrapped style puts all arguments inside one element named after the
        ''' operation, and Invoke reads this attribute through the method named in its first
        ''' argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePaidByTO", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePaidByTO(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsBookings As System.Data.DataSet) As String
            ' Invoke serializes the array elements by position against this method's parameter
            ' list, so the array order must match the signature. The DataSet is written as XML. A
            ' SOAP fault or transport failure surfaces here as an exception, not as a return
            ' value.
            Dim results() As Object = Me.Invoke("SavePaidByTO", New Object() {Username, Password, MCUserID, dsBookings})
            ' results(0) holds the operation's return value; with no ByRef parameters in the
            ' signature, no further elements carry data.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so a completion handler cannot
        ''' tell overlapping SavePaidByTO calls apart by their state.
        ''' </summary>
        Public Overloads Sub SavePaidByTOAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsBookings As System.Data.DataSet)
            Me.SavePaidByTOAsync(Username, Password, MCUserID, dsBookings, Nothing)
        End Sub
        
        Public Overloads Sub SavePaidByTOAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsBookings As System.Data.DataSet, ByVal userState As Object)
            ' The callback field is assigned only on the first async call and reused for every
            ' later call on this instance, so no new delegate is created each time.
            If (Me.SavePaidByTOOperationCompleted Is Nothing) Then
                Me.SavePaidByTOOperationCompleted = AddressOf Me.OnSavePaidByTOOperationCompleted
            End If
            ' The first argument must stay equal to the synchronous method's name, because
            ' InvokeAsync finds the SOAP attributes and parameter layout through that method. The
            ' call returns at once, and the outcome arrives later through the stored callback.
            Me.InvokeAsync("SavePaidByTO", New Object() {Username, Password, MCUserID, dsBookings}, Me.SavePaidByTOOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async request finishes, whether it succeeded, failed or was cancelled. arg
        ''' is the InvokeCompletedEventArgs that the base class built for this call.
        ''' </summary>
        Private Sub OnSavePaidByTOOperationCompleted(ByVal arg As Object)
            ' SavePaidByTOCompletedEvent is the backing delegate of the SavePaidByTOCompleted
            ' event. When no handler is attached, the response, including any error, is dropped
            ' without notice.
            If (Not (Me.SavePaidByTOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors are not thrown on this path; they travel in invokeArgs.Error, while the
                ' cancelled flag and the caller's userState pass through unchanged.
                RaiseEvent SavePaidByTOCompleted(Me, New SavePaidByTOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eleven parameters travel inside the wrapped request element in the order of this
        ''' signature, so reordering them changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCAllBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCAllBookings(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal BookingID As Integer, ByVal SearchString As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal WebVersion As Boolean, ByVal SearchOnDate As Integer, ByVal IncludeFinancials As Boolean, ByVal IncludeCancelled As Boolean) As System.Data.DataSet
            ' StartDate and EndDate are serialized as XML dateTime values, and SearchOnDate as a
            ' plain integer; how the service interprets them is decided on the remote side.
            Dim results() As Object = Me.Invoke("GetMCAllBookings", New Object() {Username, password, MCUserID, BookingID, SearchString, StartDate, EndDate, WebVersion, SearchOnDate, IncludeFinancials, IncludeCancelled})
            ' The DataSet is rebuilt from the response XML. If the response carries no value, the
            ' cast yields Nothing, so tables should only be read after a check.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a Nothing userState, keeping all eleven arguments in
        ''' the same positions.
        ''' </summary>
        Public Overloads Sub GetMCAllBookingsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal BookingID As Integer, ByVal SearchString As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal WebVersion As Boolean, ByVal SearchOnDate As Integer, ByVal IncludeFinancials As Boolean, ByVal IncludeCancelled As Boolean)
            Me.GetMCAllBookingsAsync(Username, password, MCUserID, BookingID, SearchString, StartDate, EndDate, WebVersion, SearchOnDate, IncludeFinancials, IncludeCancelled, Nothing)
        End Sub
        
        Public Overloads Sub GetMCAllBookingsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal BookingID As Integer, ByVal SearchString As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal WebVersion As Boolean, ByVal SearchOnDate As Integer, ByVal IncludeFinancials As Boolean, ByVal IncludeCancelled As Boolean, ByVal userState As Object)
            ' The first async call wires OnGetMCAllBookingsOperationCompleted into the field, and
            ' all later calls on this instance reuse it.
            If (Me.GetMCAllBookingsOperationCompleted Is Nothing) Then
                Me.GetMCAllBookingsOperationCompleted = AddressOf Me.OnGetMCAllBookingsOperationCompleted
            End If
            ' This array must mirror the synchronous call's array element for element, since both
            ' are mapped onto the same GetMCAllBookings signature.
            Me.InvokeAsync("GetMCAllBookings", New Object() {Username, password, MCUserID, BookingID, SearchString, StartDate, EndDate, WebVersion, SearchOnDate, IncludeFinancials, IncludeCancelled}, Me.GetMCAllBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCAllBookingsOperationCompleted(ByVal arg As Object)
            ' Event args are built only when a handler exists. A handler attached after the
            ' response has arrived never sees that result, so attach it before starting the call.
            If (Not (Me.GetMCAllBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GetMCAllBookingsCompletedEventArgs receives the raw Results array, with the
                ' DataSet in its first element, just as in the synchronous function.
                RaiseEvent GetMCAllBookingsCompleted(Me, New GetMCAllBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations here, the integer identifier comes first and the credentials
        ''' follow, matching the order of this signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetVersion", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVersion(ByVal UserID As Integer, ByVal Username As String, ByVal Password As String) As SecureVersionDetails
            ' XmlSerializer deserializes the response element into a SecureVersionDetails object
            ' before Invoke returns.
            Dim results() As Object = Me.Invoke("GetVersion", New Object() {UserID, Username, Password})
            ' The cast succeeds because the serializer already produced that type; an absent
            ' response value gives Nothing.
            Return CType(results(0),SecureVersionDetails)
        End Function
        
        Public Overloads Sub GetVersionAsync(ByVal UserID As Integer, ByVal Username As String, ByVal Password As String)
            ' Passing Nothing as userState leaves the handler with no way to pair this result with
            ' a particular request.
            Me.GetVersionAsync(UserID, Username, Password, Nothing)
        End Sub
        
        Public Overloads Sub GetVersionAsync(ByVal UserID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetVersionOperationCompleted Is Nothing) Then
                Me.GetVersionOperationCompleted = AddressOf Me.OnGetVersionOperationCompleted
            End If
            ' UserID, Username and Password must keep the same order as in GetVersion's array, or
            ' the wrong values land in each element.
            Me.InvokeAsync("GetVersion", New Object() {UserID, Username, Password}, Me.GetVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVersionOperationCompleted(ByVal arg As Object)
            ' When no GetVersionCompleted handler is attached, the finished result is discarded
            ' without raising anything.
            If (Not (Me.GetVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The SecureVersionDetails object sits in invokeArgs.Results at index 0, the same
                ' position the synchronous function reads.
                RaiseEvent GetVersionCompleted(Me, New GetVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here the integer identifier is named OwnerUserID rather than MCUserID; it is still sent
        ''' third, after the two credential strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerPropertyList(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer) As System.Data.DataSet
            ' A blocking call; the calling thread waits until the response is parsed or an
            ' exception is thrown.
            Dim results() As Object = Me.Invoke("GetOwnerPropertyList", New Object() {Username, Password, OwnerUserID})
            ' The result is cast straight to DataSet with no further checks on its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetOwnerPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer)
            ' Delegates to the full overload, supplying Nothing for userState.
            Me.GetOwnerPropertyListAsync(Username, Password, OwnerUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetOwnerPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal userState As Object)
            ' The completion delegate is created once, the first time this operation is started
            ' asynchronously.
            If (Me.GetOwnerPropertyListOperationCompleted Is Nothing) Then
                Me.GetOwnerPropertyListOperationCompleted = AddressOf Me.OnGetOwnerPropertyListOperationCompleted
            End If
            ' The three arguments must appear in the same order as in GetOwnerPropertyList,
            ' because InvokeAsync reuses that method's parameter layout.
            Me.InvokeAsync("GetOwnerPropertyList", New Object() {Username, Password, OwnerUserID}, Me.GetOwnerPropertyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerPropertyListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOwnerPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with this proxy as sender, so one handler attached to
                ' several proxies can tell them apart.
                RaiseEvent GetOwnerPropertyListCompleted(Me, New GetOwnerPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' TermsID is sent as given, with no local check of its value, and NamesOnly is sent as an
        ''' XML boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetTerms", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer, ByVal NamesOnly As Boolean) As System.Data.DataSet
            ' Five values are sent in signature order: the two credentials, MCUserID, TermsID and
            ' NamesOnly.
            Dim results() As Object = Me.Invoke("GetTerms", New Object() {Username, Password, MCUserID, TermsID, NamesOnly})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing for userState so callers can start GetTerms without tracking state.
        ''' </summary>
        Public Overloads Sub GetTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer, ByVal NamesOnly As Boolean)
            Me.GetTermsAsync(Username, Password, MCUserID, TermsID, NamesOnly, Nothing)
        End Sub
        
        Public Overloads Sub GetTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer, ByVal NamesOnly As Boolean, ByVal userState As Object)
            If (Me.GetTermsOperationCompleted Is Nothing) Then
                Me.GetTermsOperationCompleted = AddressOf Me.OnGetTermsOperationCompleted
            End If
            ' Starts the request and returns immediately; the DataSet reaches
            ' OnGetTermsOperationCompleted through the callback stored in the field.
            Me.InvokeAsync("GetTerms", New Object() {Username, Password, MCUserID, TermsID, NamesOnly}, Me.GetTermsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTermsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTermsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and failed calls also raise GetTermsCompleted, so handlers must look
                ' at the error and cancelled values before using the result.
                RaiseEvent GetTermsCompleted(Me, New GetTermsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation answers with a string rather than a Boolean, so any yes/no meaning lies in
        ''' the text the service sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CheckIfTermsAssignedToProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckIfTermsAssignedToProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer) As String
            Dim results() As Object = Me.Invoke("CheckIfTermsAssignedToProperty", New Object() {Username, Password, MCUserID, TermsID})
            ' The cast only converts what the service returned; interpreting the string is left to
            ' the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CheckIfTermsAssignedToPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer)
            Me.CheckIfTermsAssignedToPropertyAsync(Username, Password, MCUserID, TermsID, Nothing)
        End Sub
        
        Public Overloads Sub CheckIfTermsAssignedToPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer, ByVal userState As Object)
            ' Lazy assignment keeps a single completion delegate for every
            ' CheckIfTermsAssignedToProperty call on this instance.
            If (Me.CheckIfTermsAssignedToPropertyOperationCompleted Is Nothing) Then
                Me.CheckIfTermsAssignedToPropertyOperationCompleted = AddressOf Me.OnCheckIfTermsAssignedToPropertyOperationCompleted
            End If
            ' The argument order here mirrors the synchronous method: credentials, MCUserID, then
            ' TermsID.
            Me.InvokeAsync("CheckIfTermsAssignedToProperty", New Object() {Username, Password, MCUserID, TermsID}, Me.CheckIfTermsAssignedToPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckIfTermsAssignedToPropertyOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckIfTermsAssignedToPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed event args
                ' without change.
                RaiseEvent CheckIfTermsAssignedToPropertyCompleted(Me, New CheckIfTermsAssignedToPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsTerms is sent as a whole serialized DataSet; its rows and any changes it holds travel
        ''' as XML inside the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveTerms", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsTerms As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SaveTerms", New Object() {Username, Password, MCUserID, dsTerms})
            ' The service's reply comes back as a string, whose content is produced on the remote
            ' side.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsTerms As System.Data.DataSet)
            ' Overload without userState; it calls the five-argument version with Nothing.
            Me.SaveTermsAsync(Username, Password, MCUserID, dsTerms, Nothing)
        End Sub
        
        Public Overloads Sub SaveTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsTerms As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveTermsOperationCompleted Is Nothing) Then
                Me.SaveTermsOperationCompleted = AddressOf Me.OnSaveTermsOperationCompleted
            End If
            ' Starts the save asynchronously; the DataSet passed in is serialized when the request
            ' is sent.
            Me.InvokeAsync("SaveTerms", New Object() {Username, Password, MCUserID, dsTerms}, Me.SaveTermsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveTermsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveTermsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply is delivered inside Results through
                ' SaveTermsCompletedEventArgs.
                RaiseEvent SaveTermsCompleted(Me, New SaveTermsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the terms as plain strings plus a row identifier instead of a DataSet, so six
        ''' scalar values are serialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebSaveTerms", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebSaveTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Terms As String, ByVal TermsName As String, ByVal TermsRowID As Integer) As String
            ' Terms, TermsName and TermsRowID follow the credentials and MCUserID in exactly the
            ' signature's order.
            Dim results() As Object = Me.Invoke("WebSaveTerms", New Object() {Username, Password, MCUserID, Terms, TermsName, TermsRowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub WebSaveTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Terms As String, ByVal TermsName As String, ByVal TermsRowID As Integer)
            ' Supplies Nothing as userState and otherwise passes all six values unchanged.
            Me.WebSaveTermsAsync(Username, Password, MCUserID, Terms, TermsName, TermsRowID, Nothing)
        End Sub
        
        Public Overloads Sub WebSaveTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Terms As String, ByVal TermsName As String, ByVal TermsRowID As Integer, ByVal userState As Object)
            If (Me.WebSaveTermsOperationCompleted Is Nothing) Then
                Me.WebSaveTermsOperationCompleted = AddressOf Me.OnWebSaveTermsOperationCompleted
            End If
            ' The six-element array must match WebSaveTerms' parameters position for position.
            Me.InvokeAsync("WebSaveTerms", New Object() {Username, Password, MCUserID, Terms, TermsName, TermsRowID}, Me.WebSaveTermsOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebSaveTermsOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebSaveTermsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached; otherwise the string reply is lost.
                RaiseEvent WebSaveTermsCompleted(Me, New WebSaveTermsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the credentials, MCUserID and TermsID, and returns whatever string the service
        ''' replies with.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteTerms", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer) As String
            Dim results() As Object = Me.Invoke("DeleteTerms", New Object() {Username, Password, MCUserID, TermsID})
            ' No local meaning is attached to the returned text; it is handed to the caller as is.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer)
            Me.DeleteTermsAsync(Username, Password, MCUserID, TermsID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TermsID As Integer, ByVal userState As Object)
            ' The first call creates the delegate, and every later DeleteTermsAsync call reuses
            ' it.
            If (Me.DeleteTermsOperationCompleted Is Nothing) Then
                Me.DeleteTermsOperationCompleted = AddressOf Me.OnDeleteTermsOperationCompleted
            End If
            ' The array repeats the synchronous DeleteTerms order so the SOAP message has the same
            ' shape on both paths.
            Me.InvokeAsync("DeleteTerms", New Object() {Username, Password, MCUserID, TermsID}, Me.DeleteTermsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteTermsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteTermsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteTermsCompleted(Me, New DeleteTermsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here whose result is an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddTerms", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddTerms(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As Integer
            Dim results() As Object = Me.Invoke("AddTerms", New Object() {Username, Password, MCUserID})
            ' CType to Integer unboxes the service's result. If results(0) were Nothing, the
            ' Visual Basic conversion would give 0 rather than throw.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Passes Nothing as userState to the four-argument overload.
            Me.AddTermsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub AddTermsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.AddTermsOperationCompleted Is Nothing) Then
                Me.AddTermsOperationCompleted = AddressOf Me.OnAddTermsOperationCompleted
            End If
            ' The integer result arrives later in Results(0) of the completion args, not as a
            ' return value of this call.
            Me.InvokeAsync("AddTerms", New Object() {Username, Password, MCUserID}, Me.AddTermsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddTermsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddTermsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' AddTermsCompletedEventArgs wraps the Results array, which holds the boxed
                ' Integer.
                RaiseEvent AddTermsCompleted(Me, New AddTermsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No parameters are declared, so the wrapped request element is empty apart from its name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetIPAddress", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPAddress() As String
            ' New Object(-1) {} declares an array with upper bound -1, that is, zero elements,
            ' because the operation takes no arguments.
            Dim results() As Object = Me.Invoke("GetIPAddress", New Object(-1) {})
            ' The string at index 0 is whatever the service reports back.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetIPAddressAsync()
            ' The parameterless overload forwards Nothing as userState.
            Me.GetIPAddressAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetIPAddressAsync(ByVal userState As Object)
            If (Me.GetIPAddressOperationCompleted Is Nothing) Then
                Me.GetIPAddressOperationCompleted = AddressOf Me.OnGetIPAddressOperationCompleted
            End If
            ' The async path uses the same zero-length argument array as the synchronous call.
            Me.InvokeAsync("GetIPAddress", New Object(-1) {}, Me.GetIPAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIPAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIPAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation are passed to the handler inside the event args rather
                ' than thrown.
                RaiseEvent GetIPAddressCompleted(Me, New GetIPAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsSchedule is sent as a serialized DataSet together with the credentials and MCUserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveSchedule", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSchedule(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSchedule As System.Data.DataSet) As String
            ' Four values in signature order; the DataSet is the last element.
            Dim results() As Object = Me.Invoke("SaveSchedule", New Object() {Username, Password, MCUserID, dsSchedule})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveScheduleAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSchedule As System.Data.DataSet)
            ' Forwards to the full overload with Nothing as userState.
            Me.SaveScheduleAsync(Username, Password, MCUserID, dsSchedule, Nothing)
        End Sub
        
        Public Overloads Sub SaveScheduleAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSchedule As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveScheduleOperationCompleted Is Nothing) Then
                Me.SaveScheduleOperationCompleted = AddressOf Me.OnSaveScheduleOperationCompleted
            End If
            ' Starts SaveSchedule without blocking, using the lazily stored callback for its
            ' completion.
            Me.InvokeAsync("SaveSchedule", New Object() {Username, Password, MCUserID, dsSchedule}, Me.SaveScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply is carried to handlers through SaveScheduleCompletedEventArgs.
                RaiseEvent SaveScheduleCompleted(Me, New SaveScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs only the credentials and MCUserID, and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetSchedule", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSchedule(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSchedule", New Object() {Username, Password, MCUserID})
            ' The response is cast to DataSet; an empty response value gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetScheduleAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Supplies Nothing for userState.
            Me.GetScheduleAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetScheduleAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetScheduleOperationCompleted Is Nothing) Then
                Me.GetScheduleOperationCompleted = AddressOf Me.OnGetScheduleOperationCompleted
            End If
            ' The three-element array keeps the same order as the synchronous GetSchedule call.
            Me.InvokeAsync("GetSchedule", New Object() {Username, Password, MCUserID}, Me.GetScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The schedule DataSet reaches handlers in Results, at index 0.
                RaiseEvent GetScheduleCompleted(Me, New GetScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' OwnerMode and GetAllForMCReport are two independent flags serialized, in that order,
        ''' after PropertyID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetInventory", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInventory(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal OwnerMode As Boolean, ByVal GetAllForMCReport As Boolean) As System.Data.DataSet
            ' Six values are sent in signature order; here the identifier is named UserID rather
            ' than MCUserID.
            Dim results() As Object = Me.Invoke("GetInventory", New Object() {Username, password, UserID, PropertyID, OwnerMode, GetAllForMCReport})
            ' The DataSet comes from the response XML and is cast without any check of its
            ' contents.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetInventoryAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal OwnerMode As Boolean, ByVal GetAllForMCReport As Boolean)
            ' Passes all six arguments and Nothing for userState to the full overload.
            Me.GetInventoryAsync(Username, password, UserID, PropertyID, OwnerMode, GetAllForMCReport, Nothing)
        End Sub
        
        Public Overloads Sub GetInventoryAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal OwnerMode As Boolean, ByVal GetAllForMCReport As Boolean, ByVal userState As Object)
            ' As with the other operations, the completion delegate is created only once for this
            ' instance.
            If (Me.GetInventoryOperationCompleted Is Nothing) Then
                Me.GetInventoryOperationCompleted = AddressOf Me.OnGetInventoryOperationCompleted
            End If
            ' Starts the request with the same six arguments in the same order as GetInventory;
            ' the callback stored above receives the outcome.
            Me.InvokeAsync("GetInventory", New Object() {Username, password, UserID, PropertyID, OwnerMode, GetAllForMCReport}, Me.GetInventoryOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
