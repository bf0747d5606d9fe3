' Wraps a set of remote SOAP operations as methods of a client proxy, offering each operation as a
' blocking call and as an event-based asynchronous call. A blocking method packs its parameters,
' in signature order, into an object array for the base class Invoke. Invoke sends a
' document/literal wrapped request and hands back the response parts, and the method casts the
' first part to its return type. An Async overload lazily stores a completion delegate in a field
' and passes it, with the same argument array, to InvokeAsync. When the call finishes, that
' delegate runs the matching On...OperationCompleted method, which turns the base class's
' completion data into a typed event. The delegate fields and the event backing fields are
' per-instance state that every call on the proxy reuses.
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
        ''' Completion callback for the ImportPropertyPlusVendors operation. arg is the
        ''' InvokeCompletedEventArgs built by the base class, and its Results, Error, Cancelled and
        ''' UserState are passed on into the operation's own event args.
        ''' </summary>
        Private Sub OnImportPropertyPlusVendorsOperationCompleted(ByVal arg As Object)
            ' ImportPropertyPlusVendorsCompletedEvent is the hidden backing field VB creates for
            ' the event. It is Nothing while no handler is attached, so the callback builds
            ' nothing and the result of the call is dropped.
            If (Not (Me.ImportPropertyPlusVendorsCompletedEvent) Is Nothing) Then
                ' The cast expects exactly the args type the base class hands to completion
                ' delegates. Any other object passed here would raise InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On a failed or cancelled call, Error or Cancelled is set in place of usable
                ' Results, so handlers need to check those before reading the result.
                RaiseEvent ImportPropertyPlusVendorsCompleted(Me, New ImportPropertyPlusVendorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding. The request body is one element named after the
        ''' operation in the given namespace, with one child per parameter named as in the
        ''' signature. The first string is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/GetContactIDFromFileAs", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContactIDFromFileAs(ByVal FileAs As String, ByVal MCUserID As Integer, ByVal BID As String) As Integer
            ' Invoke maps array items to parameter elements by position, so this order must match
            ' the signature. It blocks until the response arrives and throws on a SOAP fault or a
            ' transport failure.
            Dim results() As Object = Me.Invoke("GetContactIDFromFileAs", New Object() {FileAs, MCUserID, BID})
            ' results(0) is the operation's return value. If that element is Nothing, CType to
            ' Integer yields 0 rather than failing, so a 0 here does not by itself mean a match
            ' was found.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so handlers cannot tell calls started through this overload
        ''' apart by their UserState.
        ''' </summary>
        Public Overloads Sub GetContactIDFromFileAsAsync(ByVal FileAs As String, ByVal MCUserID As Integer, ByVal BID As String)
            Me.GetContactIDFromFileAsAsync(FileAs, MCUserID, BID, Nothing)
        End Sub
        
        Public Overloads Sub GetContactIDFromFileAsAsync(ByVal FileAs As String, ByVal MCUserID As Integer, ByVal BID As String, ByVal userState As Object)
            ' The delegate is built on first use and kept in the field. Every later async call on
            ' this instance reuses it instead of allocating a new one.
            If (Me.GetContactIDFromFileAsOperationCompleted Is Nothing) Then
                Me.GetContactIDFromFileAsOperationCompleted = AddressOf Me.OnGetContactIDFromFileAsOperationCompleted
            End If
            ' InvokeAsync returns at once, and the stored delegate runs when the response or an
            ' error arrives. userState travels with the call and comes back unchanged in the
            ' completed event args.
            Me.InvokeAsync("GetContactIDFromFileAs", New Object() {FileAs, MCUserID, BID}, Me.GetContactIDFromFileAsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as the other completion callbacks.
        ''' GetContactIDFromFileAsCompleted is raised only when a handler is attached, and the raw
        ''' Results array goes to the typed args to unpack.
        ''' </summary>
        Private Sub OnGetContactIDFromFileAsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetContactIDFromFileAsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetContactIDFromFileAsCompleted(Me, New GetContactIDFromFileAsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet travels as XML holding its schema and its rows. Because every table in the
        ''' set is written into the request body, the message grows with the data passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/ImportPropertyPlusProperties", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPropertyPlusProperties(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet) As String
            ' The order here is username, password, then user ID. ImportOwnerDetails and
            ' ImportPropertyPlusPayments put MCUserID first, so each array must follow its own
            ' method's signature.
            Dim results() As Object = Me.Invoke("ImportPropertyPlusProperties", New Object() {MCUsername, MCPassword, MCUserID, dsProperties})
            ' The service's text is returned as is. A Nothing element stays Nothing after CType to
            ' String, so callers should handle a missing reply.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ImportPropertyPlusPropertiesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet)
            ' Forwards with a Nothing userState to the full overload below.
            Me.ImportPropertyPlusPropertiesAsync(MCUsername, MCPassword, MCUserID, dsProperties, Nothing)
        End Sub
        
        Public Overloads Sub ImportPropertyPlusPropertiesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet, ByVal userState As Object)
            If (Me.ImportPropertyPlusPropertiesOperationCompleted Is Nothing) Then
                Me.ImportPropertyPlusPropertiesOperationCompleted = AddressOf Me.OnImportPropertyPlusPropertiesOperationCompleted
            End If
            ' The async path builds its own copy of the argument array. It must stay in step with
            ' the one in the blocking method, since both target the same operation.
            Me.InvokeAsync("ImportPropertyPlusProperties", New Object() {MCUsername, MCPassword, MCUserID, dsProperties}, Me.ImportPropertyPlusPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportPropertyPlusPropertiesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, completion is silent, including any error the call
            ' produced.
            If (Not (Me.ImportPropertyPlusPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportPropertyPlusPropertiesCompleted(Me, New ImportPropertyPlusPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same message shape as ImportPropertyPlusProperties: credentials, a user ID and a DataSet
        ''' in, one string out. Only the operation name, SOAPAction and element names differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/ConvertPropertyNames", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertPropertyNames(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet) As String
            ' The parameters go in the same positional order as the signature, and the service
            ' matches them by the element names taken from it.
            Dim results() As Object = Me.Invoke("ConvertPropertyNames", New Object() {MCUsername, MCPassword, MCUserID, dsProperties})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ConvertPropertyNamesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet)
            Me.ConvertPropertyNamesAsync(MCUsername, MCPassword, MCUserID, dsProperties, Nothing)
        End Sub
        
        Public Overloads Sub ConvertPropertyNamesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet, ByVal userState As Object)
            ' Created once per instance, like the other completion delegate fields.
            If (Me.ConvertPropertyNamesOperationCompleted Is Nothing) Then
                Me.ConvertPropertyNamesOperationCompleted = AddressOf Me.OnConvertPropertyNamesOperationCompleted
            End If
            ' Returns before the request is sent. Any failure surfaces in the
            ' ConvertPropertyNamesCompleted event's Error rather than as an exception here.
            Me.InvokeAsync("ConvertPropertyNames", New Object() {MCUsername, MCPassword, MCUserID, dsProperties}, Me.ConvertPropertyNamesOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertPropertyNamesOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler is attached.
            If (Not (Me.ConvertPropertyNamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConvertPropertyNamesCompleted(Me, New ConvertPropertyNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four parameters as the other DataSet imports, in the username, password,
        ''' user ID order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/ImportGenericSpreadsheetProperties", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportGenericSpreadsheetProperties(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet) As String
            ' Blocks for the whole upload and server-side processing, so a large DataSet can run
            ' into the proxy's Timeout setting inherited from the base class.
            Dim results() As Object = Me.Invoke("ImportGenericSpreadsheetProperties", New Object() {MCUsername, MCPassword, MCUserID, dsProperties})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ImportGenericSpreadsheetPropertiesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet)
            Me.ImportGenericSpreadsheetPropertiesAsync(MCUsername, MCPassword, MCUserID, dsProperties, Nothing)
        End Sub
        
        Public Overloads Sub ImportGenericSpreadsheetPropertiesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet, ByVal userState As Object)
            ' Lazily binds the completion delegate on the first async call.
            If (Me.ImportGenericSpreadsheetPropertiesOperationCompleted Is Nothing) Then
                Me.ImportGenericSpreadsheetPropertiesOperationCompleted = AddressOf Me.OnImportGenericSpreadsheetPropertiesOperationCompleted
            End If
            ' userState comes back with the completed event, so callers running several imports at
            ' once can tell which one finished.
            Me.InvokeAsync("ImportGenericSpreadsheetProperties", New Object() {MCUsername, MCPassword, MCUserID, dsProperties}, Me.ImportGenericSpreadsheetPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportGenericSpreadsheetPropertiesOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached.
            If (Not (Me.ImportGenericSpreadsheetPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportGenericSpreadsheetPropertiesCompleted(Me, New ImportGenericSpreadsheetPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares its signature and argument order with ImportGenericSpreadsheetProperties. Only
        ''' the operation name decides which server action runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/UpdateGenericSpreadsheetProperties", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateGenericSpreadsheetProperties(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet) As String
            ' The argument order must match the signature so each value lands in the right
            ' element.
            Dim results() As Object = Me.Invoke("UpdateGenericSpreadsheetProperties", New Object() {MCUsername, MCPassword, MCUserID, dsProperties})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateGenericSpreadsheetPropertiesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet)
            Me.UpdateGenericSpreadsheetPropertiesAsync(MCUsername, MCPassword, MCUserID, dsProperties, Nothing)
        End Sub
        
        Public Overloads Sub UpdateGenericSpreadsheetPropertiesAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal dsProperties As System.Data.DataSet, ByVal userState As Object)
            ' Same lazy delegate setup as the other operations.
            If (Me.UpdateGenericSpreadsheetPropertiesOperationCompleted Is Nothing) Then
                Me.UpdateGenericSpreadsheetPropertiesOperationCompleted = AddressOf Me.OnUpdateGenericSpreadsheetPropertiesOperationCompleted
            End If
            ' Uses the array order of the blocking UpdateGenericSpreadsheetProperties call.
            Me.InvokeAsync("UpdateGenericSpreadsheetProperties", New Object() {MCUsername, MCPassword, MCUserID, dsProperties}, Me.UpdateGenericSpreadsheetPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateGenericSpreadsheetPropertiesOperationCompleted(ByVal arg As Object)
            ' No handler means the outcome is discarded.
            If (Not (Me.UpdateGenericSpreadsheetPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateGenericSpreadsheetPropertiesCompleted(Me, New UpdateGenericSpreadsheetPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every value is a scalar sent as its own element. The amenity values from Pool to
        ''' Restaurants go out as plain xs:int with no range check in the proxy, so the service
        ''' alone decides what each number means.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/ImportPropertyDetails", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPropertyDetails(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal Address1 As String, ByVal Community As String, ByVal City As String, ByVal State As String, ByVal County As String, ByVal ZipCode As String, ByVal Country As String, ByVal Telephone As String, ByVal Pool As Integer, ByVal Spa As Integer, ByVal Cable As Integer, ByVal Smoking As Integer, ByVal Gated As Integer, ByVal PetsAllowed As Integer, ByVal BBQ As Integer, ByVal Golf As Integer, ByVal Tennis As Integer, ByVal Exercise As Integer, ByVal LakeView As Integer, ByVal Restaurants As Integer) As String
            ' The array lists 25 values in signature order. Adding or moving a parameter means
            ' changing this array, the async array and the forwarding overload together, or values
            ' land in the wrong elements.
            Dim results() As Object = Me.Invoke("ImportPropertyDetails", New Object() {MCUsername, MCPassword, MCUserID, OwnerUserID, PropertyID, Address1, Community, City, State, County, ZipCode, Country, Telephone, Pool, Spa, Cable, Smoking, Gated, PetsAllowed, BBQ, Golf, Tennis, Exercise, LakeView, Restaurants})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ImportPropertyDetailsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal Address1 As String, ByVal Community As String, ByVal City As String, ByVal State As String, ByVal County As String, ByVal ZipCode As String, ByVal Country As String, ByVal Telephone As String, ByVal Pool As Integer, ByVal Spa As Integer, ByVal Cable As Integer, ByVal Smoking As Integer, ByVal Gated As Integer, ByVal PetsAllowed As Integer, ByVal BBQ As Integer, ByVal Golf As Integer, ByVal Tennis As Integer, ByVal Exercise As Integer, ByVal LakeView As Integer, ByVal Restaurants As Integer)
            ' Forwards all 25 values plus a Nothing userState to the full overload.
            Me.ImportPropertyDetailsAsync(MCUsername, MCPassword, MCUserID, OwnerUserID, PropertyID, Address1, Community, City, State, County, ZipCode, Country, Telephone, Pool, Spa, Cable, Smoking, Gated, PetsAllowed, BBQ, Golf, Tennis, Exercise, LakeView, Restaurants, Nothing)
        End Sub
        
        Public Overloads Sub ImportPropertyDetailsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal OwnerUserID As Integer, ByVal PropertyID As Integer, ByVal Address1 As String, ByVal Community As String, ByVal City As String, ByVal State As String, ByVal County As String, ByVal ZipCode As String, ByVal Country As String, ByVal Telephone As String, ByVal Pool As Integer, ByVal Spa As Integer, ByVal Cable As Integer, ByVal Smoking As Integer, ByVal Gated As Integer, ByVal PetsAllowed As Integer, ByVal BBQ As Integer, ByVal Golf As Integer, ByVal Tennis As Integer, ByVal Exercise As Integer, ByVal LakeView As Integer, ByVal Restaurants As Integer, ByVal userState As Object)
            ' The delegate is created once and then reused.
            If (Me.ImportPropertyDetailsOperationCompleted Is Nothing) Then
                Me.ImportPropertyDetailsOperationCompleted = AddressOf Me.OnImportPropertyDetailsOperationCompleted
            End If
            ' Must list the values in the same order as the blocking call.
            Me.InvokeAsync("ImportPropertyDetails", New Object() {MCUsername, MCPassword, MCUserID, OwnerUserID, PropertyID, Address1, Community, City, State, County, ZipCode, Country, Telephone, Pool, Spa, Cable, Smoking, Gated, PetsAllowed, BBQ, Golf, Tennis, Exercise, LakeView, Restaurants}, Me.ImportPropertyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportPropertyDetailsOperationCompleted(ByVal arg As Object)
            ' Raises ImportPropertyDetailsCompleted only when a handler is attached.
            If (Not (Me.ImportPropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportPropertyDetailsCompleted(Me, New ImportPropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The enumImportType argument is written as the text name of its member. A value that is
        ''' not a declared member cannot be serialized, so the call fails before any request is
        ''' sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/ImportOwnerDetails", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportOwnerDetails(ByVal MCUserID As String, ByVal MCUsername As String, ByVal MCPassword As String, ByVal DSUsers As System.Data.DataSet, ByVal ImportType As enumImportType) As String
            ' MCUserID comes first here, then username and password, following this signature
            ' rather than the property imports.
            Dim results() As Object = Me.Invoke("ImportOwnerDetails", New Object() {MCUserID, MCUsername, MCPassword, DSUsers, ImportType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ImportOwnerDetailsAsync(ByVal MCUserID As String, ByVal MCUsername As String, ByVal MCPassword As String, ByVal DSUsers As System.Data.DataSet, ByVal ImportType As enumImportType)
            ' Forwards with a Nothing userState.
            Me.ImportOwnerDetailsAsync(MCUserID, MCUsername, MCPassword, DSUsers, ImportType, Nothing)
        End Sub
        
        Public Overloads Sub ImportOwnerDetailsAsync(ByVal MCUserID As String, ByVal MCUsername As String, ByVal MCPassword As String, ByVal DSUsers As System.Data.DataSet, ByVal ImportType As enumImportType, ByVal userState As Object)
            If (Me.ImportOwnerDetailsOperationCompleted Is Nothing) Then
                Me.ImportOwnerDetailsOperationCompleted = AddressOf Me.OnImportOwnerDetailsOperationCompleted
            End If
            ' Keeps the same MCUserID-first order as the blocking call.
            Me.InvokeAsync("ImportOwnerDetails", New Object() {MCUserID, MCUsername, MCPassword, DSUsers, ImportType}, Me.ImportOwnerDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportOwnerDetailsOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no handler is attached.
            If (Not (Me.ImportOwnerDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportOwnerDetailsCompleted(Me, New ImportOwnerDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same user ID, username and password order as ImportOwnerDetails, with the
        ''' payments passed as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/ImportPropertyPlusPayments", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPropertyPlusPayments(ByVal MCUserID As String, ByVal MCUsername As String, ByVal MCPassword As String, ByVal DSPayments As System.Data.DataSet) As String
            ' Positions must match the signature. Swapping MCUserID and MCUsername would still
            ' compile, since both are strings, but would send each value under the wrong element.
            Dim results() As Object = Me.Invoke("ImportPropertyPlusPayments", New Object() {MCUserID, MCUsername, MCPassword, DSPayments})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ImportPropertyPlusPaymentsAsync(ByVal MCUserID As String, ByVal MCUsername As String, ByVal MCPassword As String, ByVal DSPayments As System.Data.DataSet)
            Me.ImportPropertyPlusPaymentsAsync(MCUserID, MCUsername, MCPassword, DSPayments, Nothing)
        End Sub
        
        Public Overloads Sub ImportPropertyPlusPaymentsAsync(ByVal MCUserID As String, ByVal MCUsername As String, ByVal MCPassword As String, ByVal DSPayments As System.Data.DataSet, ByVal userState As Object)
            ' Lazily binds the completion delegate.
            If (Me.ImportPropertyPlusPaymentsOperationCompleted Is Nothing) Then
                Me.ImportPropertyPlusPaymentsOperationCompleted = AddressOf Me.OnImportPropertyPlusPaymentsOperationCompleted
            End If
            ' Returns immediately, and the result or error arrives through
            ' ImportPropertyPlusPaymentsCompleted.
            Me.InvokeAsync("ImportPropertyPlusPayments", New Object() {MCUserID, MCUsername, MCPassword, DSPayments}, Me.ImportPropertyPlusPaymentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportPropertyPlusPaymentsOperationCompleted(ByVal arg As Object)
            ' No handler means the outcome is dropped.
            If (Not (Me.ImportPropertyPlusPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportPropertyPlusPaymentsCompleted(Me, New ImportPropertyPlusPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No credentials are sent, only the user ID, a count and a string. The reply is a DataSet
        ''' rebuilt on the client from the XML the service returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/GetUserWebsitePropertyIDs", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserWebsitePropertyIDs(ByVal UserID As Integer, ByVal TopX As Integer, ByVal RandomNumber As String) As System.Data.DataSet
            ' UserID, TopX and RandomNumber are sent in signature order.
            Dim results() As Object = Me.Invoke("GetUserWebsitePropertyIDs", New Object() {UserID, TopX, RandomNumber})
            ' If the response carries no DataSet, this returns Nothing, so callers should check it
            ' before touching Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetUserWebsitePropertyIDsAsync(ByVal UserID As Integer, ByVal TopX As Integer, ByVal RandomNumber As String)
            ' Forwards with a Nothing userState.
            Me.GetUserWebsitePropertyIDsAsync(UserID, TopX, RandomNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetUserWebsitePropertyIDsAsync(ByVal UserID As Integer, ByVal TopX As Integer, ByVal RandomNumber As String, ByVal userState As Object)
            If (Me.GetUserWebsitePropertyIDsOperationCompleted Is Nothing) Then
                Me.GetUserWebsitePropertyIDsOperationCompleted = AddressOf Me.OnGetUserWebsitePropertyIDsOperationCompleted
            End If
            ' The array order matches the blocking call.
            Me.InvokeAsync("GetUserWebsitePropertyIDs", New Object() {UserID, TopX, RandomNumber}, Me.GetUserWebsitePropertyIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserWebsitePropertyIDsOperationCompleted(ByVal arg As Object)
            ' Raises GetUserWebsitePropertyIDsCompleted only when a handler is attached.
            If (Not (Me.GetUserWebsitePropertyIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserWebsitePropertyIDsCompleted(Me, New GetUserWebsitePropertyIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes 22 search inputs and returns a DataSet. The two Date values go out as xs:dateTime,
        ''' and each DateTime's Kind decides whether a time zone offset is written, which can shift
        ''' the dates the service sees.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalhub.example/getWebsiteSearchGrid", RequestNamespace:="http://rentalhub.example/", ResponseNamespace:="http://rentalhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getWebsiteSearchGrid(ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal BookingAgentID As Integer, ByVal PropertyType As Integer, ByVal Sleeps As Integer, ByVal Bedrooms As Integer, ByVal CommunityName As String, ByVal RandomNumber As String, ByVal CommunityID As Integer, ByVal CityID As Integer, ByVal StateID As Integer, ByVal CountryID As Integer, ByVal PropertyClass As Integer, ByVal GetMCID As Integer, ByVal XMLUser As Boolean, ByVal Term As Integer, ByVal features As sWebSearchFilter, ByVal DoQuote As Boolean, ByVal ConvertToCurrency As String, ByVal MinPrice As Decimal, ByVal MaxPrice As Decimal) As System.Data.DataSet
            ' features is a structured value serialized as nested child elements under its own
            ' element. The Decimal price bounds go out as xs:decimal. All 22 items must keep
            ' signature order.
            Dim results() As Object = Me.Invoke("getWebsiteSearchGrid", New Object() {UserID, ArrivalDate, DepartureDate, BookingAgentID, PropertyType, Sleeps, Bedrooms, CommunityName, RandomNumber, CommunityID, CityID, StateID, CountryID, PropertyClass, GetMCID, XMLUser, Term, features, DoQuote, ConvertToCurrency, MinPrice, MaxPrice})
            ' A missing DataSet in the reply comes back as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getWebsiteSearchGridAsync(ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal BookingAgentID As Integer, ByVal PropertyType As Integer, ByVal Sleeps As Integer, ByVal Bedrooms As Integer, ByVal CommunityName As String, ByVal RandomNumber As String, ByVal CommunityID As Integer, ByVal CityID As Integer, ByVal StateID As Integer, ByVal CountryID As Integer, ByVal PropertyClass As Integer, ByVal GetMCID As Integer, ByVal XMLUser As Boolean, ByVal Term As Integer, ByVal features As sWebSearchFilter, ByVal DoQuote As Boolean, ByVal ConvertToCurrency As String, ByVal MinPrice As Decimal, ByVal MaxPrice As Decimal)
            ' Forwards all 22 values plus a Nothing userState.
            Me.getWebsiteSearchGridAsync(UserID, ArrivalDate, DepartureDate, BookingAgentID, PropertyType, Sleeps, Bedrooms, CommunityName, RandomNumber, CommunityID, CityID, StateID, CountryID, PropertyClass, GetMCID, XMLUser, Term, features, DoQuote, ConvertToCurrency, MinPrice, MaxPrice, Nothing)
        End Sub
        
        Public Overloads Sub getWebsiteSearchGridAsync(ByVal UserID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal BookingAgentID As Integer, ByVal PropertyType As Integer, ByVal Sleeps As Integer, ByVal Bedrooms As Integer, ByVal CommunityName As String, ByVal RandomNumber As String, ByVal CommunityID As Integer, ByVal CityID As Integer, ByVal StateID As Integer, ByVal CountryID As Integer, ByVal PropertyClass As Integer, ByVal GetMCID As Integer, ByVal XMLUser As Boolean, ByVal Term As Integer, ByVal features As sWebSearchFilter, ByVal DoQuote As Boolean, ByVal ConvertToCurrency As String, ByVal MinPrice As Decimal, ByVal MaxPrice As Decimal, ByVal userState As Object)
            ' The delegate field keeps the operation's lowercase spelling, and it is created once
            ' and reused.
            If (Me.getWebsiteSearchGridOperationCompleted Is Nothing) Then
                Me.getWebsiteSearchGridOperationCompleted = AddressOf Me.OngetWebsiteSearchGridOperationCompleted
            End If
            ' Must mirror the 22-item array of the blocking getWebsiteSearchGrid call exactly.
            Me.InvokeAsync("getWebsiteSearchGrid", New Object() {UserID, ArrivalDate, DepartureDate, BookingAgentID, PropertyType, Sleeps, Bedrooms, CommunityName, RandomNumber, CommunityID, CityID, StateID, CountryID, PropertyClass, GetMCID, XMLUser, Term, features, DoQuote, ConvertToCurrency, MinPrice, MaxPrice}, Me.getWebsiteSearchGridOperationCompleted, userState)
        End Sub
        
        Private Sub OngetWebsiteSearchGridOperationCompleted(ByVal arg As Object)
            ' The event and its backing field also begin in lowercase. Nothing is raised when no
            ' handler is attached.
            If (Not (Me.getWebsiteSearchGridCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the raw results, error, cancel flag and userState for the typed
                ' args to unpack.
                RaiseEvent getWebsiteSearchGridCompleted(Me, New getWebsiteSearchGridCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
