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
        ''' InvokeAsync posts this callback to the synchronization context that was current when the
        ''' call began. A call started on the Windows Forms UI thread therefore completes on that
        ''' thread, while a call started on a worker thread completes on a pool thread.
        ''' </summary>
        Private Sub OnGetBookedQuoteAdditionsForBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBookedQuoteAdditionsForBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on, and the return value sits at index 0, as
                ' in the blocking call.
                RaiseEvent GetBookedQuoteAdditionsForBookingCompleted(Me, New GetBookedQuoteAdditionsForBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SaveBookedQuoteAdditionsForBookingDS", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookedQuoteAdditionsForBookingDS(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Invoke finds this function by the name given and reads its
            ' SoapDocumentMethodAttribute. It then writes the array entries as that function's
            ' parameters, matched by position. The name must equal the function name and the array
            ' must follow the parameter list, or values go out under the wrong element names. The
            ' call blocks the calling thread until a response arrives or Timeout passes, and a
            ' SOAP fault surfaces here as a SoapException. The DataSet travels with its schema and
            ' a diffgram that carries row states, so calling AcceptChanges on ds before this call
            ' changes what the service receives.
            Dim results() As Object = Me.Invoke("SaveBookedQuoteAdditionsForBookingDS", New Object() {Username, Password, MCUserID, PropertyID, ds})
            ' CType turns a missing result into Nothing rather than an empty string, so callers
            ' that compare the reply must allow for Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBookedQuoteAdditionsForBookingDSAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ds As System.Data.DataSet)
            ' This overload passes Nothing as userState. The state identifies a pending call for
            ' CancelAsync and comes back in the completed event, so overlapping calls of one kind
            ' on one instance need distinct state values.
            Me.SaveBookedQuoteAdditionsForBookingDSAsync(Username, Password, MCUserID, PropertyID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBookedQuoteAdditionsForBookingDSAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created on the first call and reused by every later call
            ' on this instance. Each Async method below keeps its own delegate in the same way.
            If (Me.SaveBookedQuoteAdditionsForBookingDSOperationCompleted Is Nothing) Then
                Me.SaveBookedQuoteAdditionsForBookingDSOperationCompleted = AddressOf Me.OnSaveBookedQuoteAdditionsForBookingDSOperationCompleted
            End If
            ' InvokeAsync returns before the request body is written, so ds is serialized after
            ' this method has returned. Leave it unchanged until
            ' SaveBookedQuoteAdditionsForBookingDSCompleted is raised, or the service may receive
            ' a half-edited set.
            Me.InvokeAsync("SaveBookedQuoteAdditionsForBookingDS", New Object() {Username, Password, MCUserID, PropertyID, ds}, Me.SaveBookedQuoteAdditionsForBookingDSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBookedQuoteAdditionsForBookingDSOperationCompleted(ByVal arg As Object)
            ' VB names an event's hidden delegate field after the event with the suffix Event, so
            ' this tests whether any handler is attached. With none attached, the result of the
            ' call is dropped without notice, and so is any error.
            If (Not (Me.SaveBookedQuoteAdditionsForBookingDSCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, which is why the
                ' cast holds. Faults and network failures arrive in Error rather than being
                ' thrown, and Results may then hold no value.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBookedQuoteAdditionsForBookingDSCompleted(Me, New SaveBookedQuoteAdditionsForBookingDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SaveBookedQuoteAdditionsForBooking", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookedQuoteAdditionsForBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ID As Integer, ByVal Qty As Integer, ByVal ItemPrice As Decimal, ByVal BookingID As Integer) As String
            ' ID, Qty and BookingID are all Integer, with ItemPrice between Qty and BookingID. The
            ' array order must match the signature. ItemPrice is sent as xs:decimal and keeps its
            ' exact digits.
            Dim results() As Object = Me.Invoke("SaveBookedQuoteAdditionsForBooking", New Object() {Username, Password, MCUserID, PropertyID, ID, Qty, ItemPrice, BookingID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBookedQuoteAdditionsForBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ID As Integer, ByVal Qty As Integer, ByVal ItemPrice As Decimal, ByVal BookingID As Integer)
            Me.SaveBookedQuoteAdditionsForBookingAsync(Username, Password, MCUserID, PropertyID, ID, Qty, ItemPrice, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBookedQuoteAdditionsForBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ID As Integer, ByVal Qty As Integer, ByVal ItemPrice As Decimal, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.SaveBookedQuoteAdditionsForBookingOperationCompleted Is Nothing) Then
                Me.SaveBookedQuoteAdditionsForBookingOperationCompleted = AddressOf Me.OnSaveBookedQuoteAdditionsForBookingOperationCompleted
            End If
            ' Same positional array as SaveBookedQuoteAdditionsForBooking; keep the two in step.
            Me.InvokeAsync("SaveBookedQuoteAdditionsForBooking", New Object() {Username, Password, MCUserID, PropertyID, ID, Qty, ItemPrice, BookingID}, Me.SaveBookedQuoteAdditionsForBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBookedQuoteAdditionsForBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBookedQuoteAdditionsForBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBookedQuoteAdditionsForBookingCompleted(Me, New SaveBookedQuoteAdditionsForBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/DeleteBookedQuoteAddition", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBookedQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal BookedQuoteAdditionID As Integer) As String
            ' BookingID and BookedQuoteAdditionID are both Integer and sent in this order, so
            ' swapped arguments are not caught by the compiler.
            Dim results() As Object = Me.Invoke("DeleteBookedQuoteAddition", New Object() {Username, Password, MCUserID, PropertyID, BookingID, BookedQuoteAdditionID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteBookedQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal BookedQuoteAdditionID As Integer)
            Me.DeleteBookedQuoteAdditionAsync(Username, Password, MCUserID, PropertyID, BookingID, BookedQuoteAdditionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteBookedQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal BookedQuoteAdditionID As Integer, ByVal userState As Object)
            If (Me.DeleteBookedQuoteAdditionOperationCompleted Is Nothing) Then
                Me.DeleteBookedQuoteAdditionOperationCompleted = AddressOf Me.OnDeleteBookedQuoteAdditionOperationCompleted
            End If
            ' Same argument order as DeleteBookedQuoteAddition; the two arrays must change
            ' together.
            Me.InvokeAsync("DeleteBookedQuoteAddition", New Object() {Username, Password, MCUserID, PropertyID, BookingID, BookedQuoteAdditionID}, Me.DeleteBookedQuoteAdditionOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteBookedQuoteAdditionOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteBookedQuoteAdditionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteBookedQuoteAdditionCompleted(Me, New DeleteBookedQuoteAdditionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/AddBookedQuoteAddition", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddBookedQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal QuoteAdditionID As Integer, ByVal BaseRentalRate As Decimal) As Integer
            ' BookingID comes before QuoteAdditionID, both Integer, and swapping them goes
            ' unnoticed. BaseRentalRate is sent as xs:decimal, so it keeps its exact value with no
            ' floating-point rounding.
            Dim results() As Object = Me.Invoke("AddBookedQuoteAddition", New Object() {Username, Password, MCUserID, PropertyID, BookingID, QuoteAdditionID, BaseRentalRate})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddBookedQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal QuoteAdditionID As Integer, ByVal BaseRentalRate As Decimal)
            Me.AddBookedQuoteAdditionAsync(Username, Password, MCUserID, PropertyID, BookingID, QuoteAdditionID, BaseRentalRate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddBookedQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal QuoteAdditionID As Integer, ByVal BaseRentalRate As Decimal, ByVal userState As Object)
            If (Me.AddBookedQuoteAdditionOperationCompleted Is Nothing) Then
                Me.AddBookedQuoteAdditionOperationCompleted = AddressOf Me.OnAddBookedQuoteAdditionOperationCompleted
            End If
            ' The argument order here must match AddBookedQuoteAddition, because both build the
            ' same positional array.
            Me.InvokeAsync("AddBookedQuoteAddition", New Object() {Username, Password, MCUserID, PropertyID, BookingID, QuoteAdditionID, BaseRentalRate}, Me.AddBookedQuoteAdditionOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddBookedQuoteAdditionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddBookedQuoteAdditionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddBookedQuoteAdditionCompleted(Me, New AddBookedQuoteAdditionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/WebAddBookingAction", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebAddBookingAction(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ActionDate As Date, ByVal Comment As String) As String
            ' ActionDate is written as xs:dateTime. A Utc value is written with Z, a Local value
            ' with its offset, and an Unspecified value with no zone at all, so the same clock
            ' time can reach the service meaning different instants.
            Dim results() As Object = Me.Invoke("WebAddBookingAction", New Object() {Username, Password, UserID, BookingID, ActionDate, Comment})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WebAddBookingActionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ActionDate As Date, ByVal Comment As String)
            Me.WebAddBookingActionAsync(Username, Password, UserID, BookingID, ActionDate, Comment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WebAddBookingActionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ActionDate As Date, ByVal Comment As String, ByVal userState As Object)
            If (Me.WebAddBookingActionOperationCompleted Is Nothing) Then
                Me.WebAddBookingActionOperationCompleted = AddressOf Me.OnWebAddBookingActionOperationCompleted
            End If
            ' The ActionDate zone rules given for WebAddBookingAction apply here too, since the
            ' value is serialized the same way.
            Me.InvokeAsync("WebAddBookingAction", New Object() {Username, Password, UserID, BookingID, ActionDate, Comment}, Me.WebAddBookingActionOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebAddBookingActionOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebAddBookingActionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebAddBookingActionCompleted(Me, New WebAddBookingActionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/GetBookingActions", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingActions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' If the response carries no DataSet, the cast yields Nothing, so check the result
            ' before reading its tables.
            Dim results() As Object = Me.Invoke("GetBookingActions", New Object() {Username, Password, UserID, BookingID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingActionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer)
            Me.GetBookingActionsAsync(Username, Password, UserID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingActionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetBookingActionsOperationCompleted Is Nothing) Then
                Me.GetBookingActionsOperationCompleted = AddressOf Me.OnGetBookingActionsOperationCompleted
            End If
            Me.InvokeAsync("GetBookingActions", New Object() {Username, Password, UserID, BookingID}, Me.GetBookingActionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingActionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBookingActionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBookingActionsCompleted(Me, New GetBookingActionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/GetEmailTemplateCategories", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEmailTemplateCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' As with GetBookingActions, a missing DataSet comes back as Nothing rather than as an
            ' empty set.
            Dim results() As Object = Me.Invoke("GetEmailTemplateCategories", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEmailTemplateCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetEmailTemplateCategoriesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEmailTemplateCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetEmailTemplateCategoriesOperationCompleted Is Nothing) Then
                Me.GetEmailTemplateCategoriesOperationCompleted = AddressOf Me.OnGetEmailTemplateCategoriesOperationCompleted
            End If
            Me.InvokeAsync("GetEmailTemplateCategories", New Object() {Username, Password, UserID}, Me.GetEmailTemplateCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEmailTemplateCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEmailTemplateCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEmailTemplateCategoriesCompleted(Me, New GetEmailTemplateCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SendEmailTemplate", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEmailTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer, ByVal Test As Boolean, ByVal EmailAddress As String, ByVal OwnerUserID As Integer, ByVal ContactID As Integer, ByVal BookingID As Integer, ByVal OwnerAccount As Boolean, ByVal OwnerAccountHTML As String, ByVal CopyToMC As Boolean, ByVal ReadReceipt As Boolean, ByVal DeliveryReceipt As Boolean, ByVal PropertyID As Integer) As String
            ' Fifteen values go out by position, in the order of this function's parameters. Four
            ' Booleans and five Integers sit close together, so swapping two of the same type
            ' compiles and serializes without error but changes the meaning of the request. The
            ' list in SendEmailTemplateAsync must be changed in step with this one.
            Dim results() As Object = Me.Invoke("SendEmailTemplate", New Object() {Username, Password, UserID, TemplateID, Test, EmailAddress, OwnerUserID, ContactID, BookingID, OwnerAccount, OwnerAccountHTML, CopyToMC, ReadReceipt, DeliveryReceipt, PropertyID})
            ' The String result is Nothing when the response holds no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer, ByVal Test As Boolean, ByVal EmailAddress As String, ByVal OwnerUserID As Integer, ByVal ContactID As Integer, ByVal BookingID As Integer, ByVal OwnerAccount As Boolean, ByVal OwnerAccountHTML As String, ByVal CopyToMC As Boolean, ByVal ReadReceipt As Boolean, ByVal DeliveryReceipt As Boolean, ByVal PropertyID As Integer)
            Me.SendEmailTemplateAsync(Username, Password, UserID, TemplateID, Test, EmailAddress, OwnerUserID, ContactID, BookingID, OwnerAccount, OwnerAccountHTML, CopyToMC, ReadReceipt, DeliveryReceipt, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendEmailTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer, ByVal Test As Boolean, ByVal EmailAddress As String, ByVal OwnerUserID As Integer, ByVal ContactID As Integer, ByVal BookingID As Integer, ByVal OwnerAccount As Boolean, ByVal OwnerAccountHTML As String, ByVal CopyToMC As Boolean, ByVal ReadReceipt As Boolean, ByVal DeliveryReceipt As Boolean, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.SendEmailTemplateOperationCompleted Is Nothing) Then
                Me.SendEmailTemplateOperationCompleted = AddressOf Me.OnSendEmailTemplateOperationCompleted
            End If
            ' This array must match the one in SendEmailTemplate entry for entry. The shorter
            ' overload above passes Nothing as the state.
            Me.InvokeAsync("SendEmailTemplate", New Object() {Username, Password, UserID, TemplateID, Test, EmailAddress, OwnerUserID, ContactID, BookingID, OwnerAccount, OwnerAccountHTML, CopyToMC, ReadReceipt, DeliveryReceipt, PropertyID}, Me.SendEmailTemplateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendEmailTemplateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendEmailTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendEmailTemplateCompleted(Me, New SendEmailTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SetDefaultQuoteTemplate", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDefaultQuoteTemplate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer) As String
            ' TemplateRowID is the only value besides the credentials and UserID. The String
            ' result is Nothing when the response holds no value.
            Dim results() As Object = Me.Invoke("SetDefaultQuoteTemplate", New Object() {Username, Password, UserID, TemplateRowID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetDefaultQuoteTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer)
            Me.SetDefaultQuoteTemplateAsync(Username, Password, UserID, TemplateRowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDefaultQuoteTemplateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal userState As Object)
            If (Me.SetDefaultQuoteTemplateOperationCompleted Is Nothing) Then
                Me.SetDefaultQuoteTemplateOperationCompleted = AddressOf Me.OnSetDefaultQuoteTemplateOperationCompleted
            End If
            Me.InvokeAsync("SetDefaultQuoteTemplate", New Object() {Username, Password, UserID, TemplateRowID}, Me.SetDefaultQuoteTemplateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDefaultQuoteTemplateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDefaultQuoteTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDefaultQuoteTemplateCompleted(Me, New SetDefaultQuoteTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/GetEmailTemplates", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal NameListOnly As Boolean, ByVal TemplateCategory As Integer) As System.Data.DataSet
            ' NameListOnly and TemplateCategory follow TemplateRowID in this order. The returned
            ' DataSet may be Nothing and should be checked before use.
            Dim results() As Object = Me.Invoke("GetEmailTemplates", New Object() {Username, Password, UserID, TemplateRowID, NameListOnly, TemplateCategory})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal NameListOnly As Boolean, ByVal TemplateCategory As Integer)
            Me.GetEmailTemplatesAsync(Username, Password, UserID, TemplateRowID, NameListOnly, TemplateCategory, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal NameListOnly As Boolean, ByVal TemplateCategory As Integer, ByVal userState As Object)
            If (Me.GetEmailTemplatesOperationCompleted Is Nothing) Then
                Me.GetEmailTemplatesOperationCompleted = AddressOf Me.OnGetEmailTemplatesOperationCompleted
            End If
            Me.InvokeAsync("GetEmailTemplates", New Object() {Username, Password, UserID, TemplateRowID, NameListOnly, TemplateCategory}, Me.GetEmailTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEmailTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEmailTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEmailTemplatesCompleted(Me, New GetEmailTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentals.example/SaveEmailTemplates", RequestNamespace:="http://rentals.example/", ResponseNamespace:="http://rentals.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet is sent with its schema and row states, as in
            ' SaveBookedQuoteAdditionsForBookingDS. Whether rows were accepted before this call
            ' changes what the service sees.
            Dim results() As Object = Me.Invoke("SaveEmailTemplates", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveEmailTemplatesAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveEmailTemplatesOperationCompleted Is Nothing) Then
                Me.SaveEmailTemplatesOperationCompleted = AddressOf Me.OnSaveEmailTemplatesOperationCompleted
            End If
            ' As with the other DataSet save, ds is read after this method returns. Leave it
            ' unchanged until SaveEmailTemplatesCompleted is raised.
            Me.InvokeAsync("SaveEmailTemplates", New Object() {Username, Password, UserID, ds}, Me.SaveEmailTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveEmailTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveEmailTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveEmailTemplatesCompleted(Me, New SaveEmailTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
