' Client-side proxy methods that call operations of a SOAP web service, most of which take a
' username, password and user ID before their own arguments. Each operation comes in up to three
' shapes: a blocking call, an async overload without caller state, and a full async overload. The
' blocking call passes the operation name and an ordered argument array to the inherited Invoke,
' then casts element 0 of the reply to the declared return type. The async overloads end in one
' that creates a per-operation callback delegate on first use and starts InvokeAsync. When that
' call finishes, a private handler wraps the outcome in a typed EventArgs and raises the
' operation's Completed event, so callers must subscribe before starting the call.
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
        Public Overloads Sub Export_GuestPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BatchID As Integer, ByVal GP() As Integer, ByVal QuickBooksRef As String, ByVal userState As Object)
            ' The callback delegate is created only on the first async call for this operation and
            ' then reused. Every later Export_GuestPayments call hands InvokeAsync the same
            ' delegate instance, so one completion handler serves all pending calls.
            If (Me.Export_GuestPaymentsOperationCompleted Is Nothing) Then
                Me.Export_GuestPaymentsOperationCompleted = AddressOf Me.OnExport_GuestPaymentsOperationCompleted
            End If
            ' The array is positional and must match the parameter order of the operation's
            ' synchronous method, because the protocol serializes it against that method's SOAP
            ' metadata, found by the name string. userState travels with the call and comes back
            ' unchanged in the completion arguments, which lets a caller tell several pending
            ' calls apart or cancel one through CancelAsync(userState).
            Me.InvokeAsync("Export_GuestPayments", New Object() {Username, Password, UserID, BatchID, GP, QuickBooksRef}, Me.Export_GuestPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The protocol calls this when the async Export_GuestPayments finishes, whether it
        ''' succeeded, failed or was cancelled. The call goes through the synchronization context
        ''' that was current when InvokeAsync started, so a UI caller gets it on its own thread. arg
        ''' is typed Object only because the callback signature requires that.
        ''' </summary>
        Private Sub OnExport_GuestPaymentsOperationCompleted(ByVal arg As Object)
            ' Export_GuestPaymentsCompletedEvent is the hidden backing field Visual Basic creates
            ' for the event. If no handler is attached, the result is dropped and no EventArgs
            ' object is built.
            If (Not (Me.Export_GuestPaymentsCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs to its callback, so this
                ' cast holds for callbacks it starts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, any Error and the Cancelled flag are passed through
                ' unchanged, so the typed EventArgs decides how a failure shows up to the
                ' subscriber. Nothing is thrown here even when the call failed.
                RaiseEvent Export_GuestPaymentsCompleted(Me, New Export_GuestPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/View_GuestPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function View_GuestPayments(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal GetAllNonExportedEntries As Boolean) As System.Data.DataSet
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport error,
            ' so no result array is seen in those cases. Element 0 holds the operation's return
            ' value.
            Dim results() As Object = Me.Invoke("View_GuestPayments", New Object() {Username, Password, UserID, StartDate, EndDate, GetAllNonExportedEntries})
            ' CType on a reference type lets Nothing through, so a nil or empty reply yields
            ' Nothing rather than an empty DataSet, and callers must check for it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub View_GuestPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal GetAllNonExportedEntries As Boolean)
            ' Passing Nothing as userState means the caller cannot tell this call apart from other
            ' stateless calls in the completion event.
            Me.View_GuestPaymentsAsync(Username, Password, UserID, StartDate, EndDate, GetAllNonExportedEntries, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub View_GuestPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal GetAllNonExportedEntries As Boolean, ByVal userState As Object)
            ' The first async call creates the View_GuestPayments callback, and later calls reuse
            ' it.
            If (Me.View_GuestPaymentsOperationCompleted Is Nothing) Then
                Me.View_GuestPaymentsOperationCompleted = AddressOf Me.OnView_GuestPaymentsOperationCompleted
            End If
            ' StartDate and EndDate go out as XML date-time values. GetAllNonExportedEntries is
            ' sent in the same position as in the synchronous call.
            Me.InvokeAsync("View_GuestPayments", New Object() {Username, Password, UserID, StartDate, EndDate, GetAllNonExportedEntries}, Me.View_GuestPaymentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnView_GuestPaymentsOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the DataSet that came back is discarded.
            If (Not (Me.View_GuestPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent View_GuestPaymentsCompleted(Me, New View_GuestPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AccountsModuleCreateNewBatch", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccountsModuleCreateNewBatch(ByVal Username As String, ByVal password As String, ByVal UserID As Integer) As Integer
            ' Because the parameter style is wrapped, each argument becomes a child element named
            ' after the matching parameter of this method. The lowercase password here therefore
            ' sets the element name sent on the wire, and renaming it changes the request.
            Dim results() As Object = Me.Invoke("AccountsModuleCreateNewBatch", New Object() {Username, password, UserID})
            ' CType(Nothing, Integer) yields 0 in Visual Basic. A reply with no value therefore
            ' comes back as batch number 0 instead of failing, and 0 cannot be told apart from a
            ' real 0 result.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccountsModuleCreateNewBatchAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing userState, so the completion event carries no caller state.
            Me.AccountsModuleCreateNewBatchAsync(Username, password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccountsModuleCreateNewBatchAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.AccountsModuleCreateNewBatchOperationCompleted Is Nothing) Then
                Me.AccountsModuleCreateNewBatchOperationCompleted = AddressOf Me.OnAccountsModuleCreateNewBatchOperationCompleted
            End If
            ' The same three values, in the same order as the synchronous call, are sent
            ' asynchronously.
            Me.InvokeAsync("AccountsModuleCreateNewBatch", New Object() {Username, password, UserID}, Me.AccountsModuleCreateNewBatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccountsModuleCreateNewBatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccountsModuleCreateNewBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered,
                ' and are raised only when a subscriber exists.
                RaiseEvent AccountsModuleCreateNewBatchCompleted(Me, New AccountsModuleCreateNewBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AssignCCPaymentToBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssignCCPaymentToBooking(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal CCRowID As Integer, ByVal BookingID As Integer) As String
            ' Five arguments are sent. CCRowID and BookingID are serialized as integers after the
            ' three identity values, and password keeps its lowercase element name, as in the
            ' batch operation.
            Dim results() As Object = Me.Invoke("AssignCCPaymentToBooking", New Object() {Username, password, UserID, CCRowID, BookingID})
            ' The reply is a string. A missing value casts to Nothing, not to an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AssignCCPaymentToBookingAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal CCRowID As Integer, ByVal BookingID As Integer)
            ' Forwards with a Nothing userState.
            Me.AssignCCPaymentToBookingAsync(Username, password, UserID, CCRowID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AssignCCPaymentToBookingAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal CCRowID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.AssignCCPaymentToBookingOperationCompleted Is Nothing) Then
                Me.AssignCCPaymentToBookingOperationCompleted = AddressOf Me.OnAssignCCPaymentToBookingOperationCompleted
            End If
            ' The first call creates the completion delegate and stores it for reuse, then starts
            ' the request with the same positional arguments as the blocking call.
            Me.InvokeAsync("AssignCCPaymentToBooking", New Object() {Username, password, UserID, CCRowID, BookingID}, Me.AssignCCPaymentToBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnAssignCCPaymentToBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.AssignCCPaymentToBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent AssignCCPaymentToBookingCompleted(Me, New AssignCCPaymentToBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetAccountModuleSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccountModuleSettings(ByVal UserID As Integer) As System.Data.DataSet
            ' Only UserID is sent for this operation, so the request body is a single element
            ' inside the wrapper.
            Dim results() As Object = Me.Invoke("GetAccountModuleSettings", New Object() {UserID})
            ' Element 0 is cast to a DataSet. A nil reply gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAccountModuleSettingsAsync(ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetAccountModuleSettingsAsync(UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAccountModuleSettingsAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetAccountModuleSettingsOperationCompleted Is Nothing) Then
                Me.GetAccountModuleSettingsOperationCompleted = AddressOf Me.OnGetAccountModuleSettingsOperationCompleted
            End If
            ' Unlike most operations here, the argument array has one element, matching the
            ' single-parameter synchronous method.
            Me.InvokeAsync("GetAccountModuleSettings", New Object() {UserID}, Me.GetAccountModuleSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAccountModuleSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAccountModuleSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent GetAccountModuleSettingsCompleted(Me, New GetAccountModuleSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetAccountModuleSettingsStructure", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccountModuleSettingsStructure(ByVal UserID As Integer) As AccountModuleSettingsStructure
            ' The reply is deserialized into AccountModuleSettingsStructure by the XML serializer,
            ' so that type's serializable members decide which reply elements are kept.
            Dim results() As Object = Me.Invoke("GetAccountModuleSettingsStructure", New Object() {UserID})
            ' If the reply holds no value, the cast returns Nothing.
            Return CType(results(0),AccountModuleSettingsStructure)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAccountModuleSettingsStructureAsync(ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetAccountModuleSettingsStructureAsync(UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAccountModuleSettingsStructureAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetAccountModuleSettingsStructureOperationCompleted Is Nothing) Then
                Me.GetAccountModuleSettingsStructureOperationCompleted = AddressOf Me.OnGetAccountModuleSettingsStructureOperationCompleted
            End If
            ' Again a single-element argument array, matching the synchronous method.
            Me.InvokeAsync("GetAccountModuleSettingsStructure", New Object() {UserID}, Me.GetAccountModuleSettingsStructureOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAccountModuleSettingsStructureOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAccountModuleSettingsStructureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent GetAccountModuleSettingsStructureCompleted(Me, New GetAccountModuleSettingsStructureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveAccountModuleSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveAccountModuleSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet argument is serialized into the request as XML. Its tables and their
            ' current data are sent, and the string reply is returned after the cast.
            Dim results() As Object = Me.Invoke("SaveAccountModuleSettings", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveAccountModuleSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.SaveAccountModuleSettingsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveAccountModuleSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveAccountModuleSettingsOperationCompleted Is Nothing) Then
                Me.SaveAccountModuleSettingsOperationCompleted = AddressOf Me.OnSaveAccountModuleSettingsOperationCompleted
            End If
            ' ds is placed in the array by reference and serialized when the request is sent.
            ' Changing the DataSet while the call is still pending may change what goes out.
            Me.InvokeAsync("SaveAccountModuleSettings", New Object() {Username, Password, UserID, ds}, Me.SaveAccountModuleSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveAccountModuleSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveAccountModuleSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent SaveAccountModuleSettingsCompleted(Me, New SaveAccountModuleSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMoveAOABookingDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMoveAOABookingDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As GetMoveAOABookingDetailsReturn
            ' PropertyID goes before BookingID, matching the parameter order, which the positional
            ' array must keep.
            Dim results() As Object = Me.Invoke("GetMoveAOABookingDetails", New Object() {Username, Password, UserID, PropertyID, BookingID})
            ' The reply is deserialized into GetMoveAOABookingDetailsReturn. A nil reply casts to
            ' Nothing.
            Return CType(results(0),GetMoveAOABookingDetailsReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMoveAOABookingDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetMoveAOABookingDetailsAsync(Username, Password, UserID, PropertyID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMoveAOABookingDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetMoveAOABookingDetailsOperationCompleted Is Nothing) Then
                Me.GetMoveAOABookingDetailsOperationCompleted = AddressOf Me.OnGetMoveAOABookingDetailsOperationCompleted
            End If
            ' The first call creates the completion delegate and stores it for reuse, then sends
            ' the five positional arguments.
            Me.InvokeAsync("GetMoveAOABookingDetails", New Object() {Username, Password, UserID, PropertyID, BookingID}, Me.GetMoveAOABookingDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMoveAOABookingDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMoveAOABookingDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent GetMoveAOABookingDetailsCompleted(Me, New GetMoveAOABookingDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetAOACategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAOACategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Only the three identity values are sent, and the categories come back as a DataSet,
            ' or Nothing when the reply is empty.
            Dim results() As Object = Me.Invoke("GetAOACategories", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAOACategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetAOACategoriesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAOACategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetAOACategoriesOperationCompleted Is Nothing) Then
                Me.GetAOACategoriesOperationCompleted = AddressOf Me.OnGetAOACategoriesOperationCompleted
            End If
            ' The first call creates the completion delegate and stores it for reuse, then sends
            ' the three identity values.
            Me.InvokeAsync("GetAOACategories", New Object() {Username, Password, UserID}, Me.GetAOACategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAOACategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAOACategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent GetAOACategoriesCompleted(Me, New GetAOACategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveAOACategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveAOACategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsAOACategories As System.Data.DataSet) As String
            ' The whole category DataSet is sent as XML, and the string reply is returned as
            ' given.
            Dim results() As Object = Me.Invoke("SaveAOACategories", New Object() {Username, Password, UserID, dsAOACategories})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveAOACategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsAOACategories As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.SaveAOACategoriesAsync(Username, Password, UserID, dsAOACategories, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveAOACategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsAOACategories As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveAOACategoriesOperationCompleted Is Nothing) Then
                Me.SaveAOACategoriesOperationCompleted = AddressOf Me.OnSaveAOACategoriesOperationCompleted
            End If
            ' dsAOACategories is serialized when the request is sent, so it should not be changed
            ' until completion.
            Me.InvokeAsync("SaveAOACategories", New Object() {Username, Password, UserID, dsAOACategories}, Me.SaveAOACategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveAOACategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveAOACategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent SaveAOACategoriesCompleted(Me, New SaveAOACategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddAOACategory", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddAOACategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal Rank As Integer) As Integer
            ' Description and Rank follow the identity values in parameter order.
            Dim results() As Object = Me.Invoke("AddAOACategory", New Object() {Username, Password, UserID, Description, Rank})
            ' The reply is an Integer. A missing value becomes 0 through CType rather than raising
            ' an error.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddAOACategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal Rank As Integer)
            ' Forwards with a Nothing userState.
            Me.AddAOACategoryAsync(Username, Password, UserID, Description, Rank, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddAOACategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal Rank As Integer, ByVal userState As Object)
            If (Me.AddAOACategoryOperationCompleted Is Nothing) Then
                Me.AddAOACategoryOperationCompleted = AddressOf Me.OnAddAOACategoryOperationCompleted
            End If
            ' The first call creates the completion delegate and stores it for reuse, then sends
            ' the five positional arguments.
            Me.InvokeAsync("AddAOACategory", New Object() {Username, Password, UserID, Description, Rank}, Me.AddAOACategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddAOACategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddAOACategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent AddAOACategoryCompleted(Me, New AddAOACategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteAOACategory", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteAOACategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AOAID As Integer) As String
            ' AOAID is the fourth positional argument, and the string reply is returned after the
            ' cast.
            Dim results() As Object = Me.Invoke("DeleteAOACategory", New Object() {Username, Password, UserID, AOAID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteAOACategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AOAID As Integer)
            ' Forwards with a Nothing userState.
            Me.DeleteAOACategoryAsync(Username, Password, UserID, AOAID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteAOACategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AOAID As Integer, ByVal userState As Object)
            If (Me.DeleteAOACategoryOperationCompleted Is Nothing) Then
                Me.DeleteAOACategoryOperationCompleted = AddressOf Me.OnDeleteAOACategoryOperationCompleted
            End If
            ' The first call creates the completion delegate and stores it for reuse, then sends
            ' the four positional arguments.
            Me.InvokeAsync("DeleteAOACategory", New Object() {Username, Password, UserID, AOAID}, Me.DeleteAOACategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteAOACategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteAOACategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent DeleteAOACategoryCompleted(Me, New DeleteAOACategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyAOADetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyAOADetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As sAOACategory
            ' The reply is deserialized into sAOACategory, keyed by PropertyID.
            Dim results() As Object = Me.Invoke("GetPropertyAOADetails", New Object() {Username, Password, UserID, PropertyID})
            ' If the reply holds no value, the cast returns Nothing, so callers must check before
            ' reading its members.
            Return CType(results(0),sAOACategory)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyAOADetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetPropertyAOADetailsAsync(Username, Password, UserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyAOADetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetPropertyAOADetailsOperationCompleted Is Nothing) Then
                Me.GetPropertyAOADetailsOperationCompleted = AddressOf Me.OnGetPropertyAOADetailsOperationCompleted
            End If
            ' The first call creates the completion delegate and stores it for reuse, then sends
            ' the four positional arguments.
            Me.InvokeAsync("GetPropertyAOADetails", New Object() {Username, Password, UserID, PropertyID}, Me.GetPropertyAOADetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyAOADetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyAOADetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, Error, Cancelled flag and UserState are wrapped as delivered.
                RaiseEvent GetPropertyAOADetailsCompleted(Me, New GetPropertyAOADetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingAOADetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingAOADetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As sBookingAOADetails
            ' The booking is chosen by BookingID, and the reply is deserialized into
            ' sBookingAOADetails.
            Dim results() As Object = Me.Invoke("GetBookingAOADetails", New Object() {Username, Password, UserID, BookingID})
            ' A nil reply casts to Nothing.
            Return CType(results(0),sBookingAOADetails)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingAOADetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer)
            ' Forwards with a Nothing userState.
            Me.GetBookingAOADetailsAsync(Username, Password, UserID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingAOADetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetBookingAOADetailsOperationCompleted Is Nothing) Then
                Me.GetBookingAOADetailsOperationCompleted = AddressOf Me.OnGetBookingAOADetailsOperationCompleted
            End If
            ' The first call creates the completion delegate and stores it for reuse, then sends
            ' the same four positional values as the synchronous call.
            Me.InvokeAsync("GetBookingAOADetails", New Object() {Username, Password, UserID, BookingID}, Me.GetBookingAOADetailsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
