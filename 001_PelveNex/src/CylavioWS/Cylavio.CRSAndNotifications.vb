' Acts as the client side of a SOAP web service: it derives from SoapHttpClientProtocol and turns
' local method calls into document/literal, wrapped SOAP requests and the replies back into .NET
' values. Operations with a synchronous form put their arguments in an Object array, block in
' Invoke, and cast element 0 of the reply to the declared return type. The asynchronous form goes
' through overloads that cache a per-operation callback delegate in a field and call InvokeAsync,
' then return at once. When the reply arrives, the matching On...OperationCompleted method wraps
' the InvokeCompletedEventArgs in an operation-specific EventArgs and raises that operation's
' Completed event. Asynchronous results are only seen if a handler is attached to that event, and
' overlapping calls on one instance are told apart only by their userState.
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
        ''' userState tells this call apart from every other call still pending on this same client
        ''' instance, across all operations. The framework refuses to start a call whose userState
        ''' equals one that has not completed yet, and Nothing counts as one such value. Overlapping
        ''' calls therefore each need their own object, which is also what CancelAsync takes and
        ''' what the completed event hands back.
        ''' </summary>
        Public Overloads Sub SaveCRSEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The field tested here belongs to this operation alone, and each operation keeps its
            ' own delegate field, so replies started here reach
            ' OnSaveCRSEmailTemplatesOperationCompleted and no other completion method.
            If (Me.SaveCRSEmailTemplatesOperationCompleted Is Nothing) Then
                ' The callback delegate is built on the first asynchronous call of this operation
                ' and kept in the field. Both overloads and every later call reuse it rather than
                ' creating a new one each time.
                Me.SaveCRSEmailTemplatesOperationCompleted = AddressOf Me.OnSaveCRSEmailTemplatesOperationCompleted
            End If
            ' InvokeAsync finds the operation by this string, so it must equal the name of the
            ' synchronous function, whose attribute and parameter list define the message. The
            ' array must hold the arguments in that function's parameter order, because they are
            ' matched by position, not by name.
            Me.InvokeAsync("SaveCRSEmailTemplates", New Object() {Username, Password, MCUserID, ds}, Me.SaveCRSEmailTemplatesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome of a SaveCRSEmailTemplates call started with InvokeAsync. The
        ''' parameter is typed Object because InvokeAsync takes a SendOrPostCallback; the framework
        ''' passes an InvokeCompletedEventArgs, and the cast below depends on that.
        ''' </summary>
        Private Sub OnSaveCRSEmailTemplatesOperationCompleted(ByVal arg As Object)
            ' VB binds Is tighter than Not, so this reads as "the event's backing delegate is not
            ' Nothing". With no handler attached, the reply is dropped without notice, including
            ' any failure carried in invokeArgs.Error. The check runs when the reply arrives, so a
            ' handler added after the call started but before it finished still gets the result.
            If (Not (Me.SaveCRSEmailTemplatesCompletedEvent) Is Nothing) Then
                ' The framework posts this callback through the synchronization context captured
                ' when InvokeAsync was called. If the call was started from a Windows Forms UI
                ' thread, handlers run on that thread and may update controls directly.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the return value at index 0 and is only meaningful when Error is
                ' Nothing and Cancelled is False. A handler should check both before reading the
                ' result.
                RaiseEvent SaveCRSEmailTemplatesCompleted(Me, New SaveCRSEmailTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With wrapped literal style the request element is named after the operation and each
        ''' child element after a VB parameter name, so renaming a parameter such as Username or
        ''' UserID changes the message the service receives. The SOAP action and namespaces in this
        ''' attribute also have to match the service exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertiesAvailableForCylavioBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertiesAvailableForCylavioBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CylavioBookingID As Integer) As strucGetPropertiesAvailableForCylavioBookings
            ' Invoke blocks the calling thread until the reply arrives or Timeout elapses, so
            ' called on the UI thread the forms stop responding meanwhile. A SOAP fault from the
            ' service surfaces as SoapException and a transport failure as WebException; neither
            ' is caught here.
            Dim results() As Object = Me.Invoke("GetPropertiesAvailableForCylavioBookings", New Object() {Username, Password, UserID, CylavioBookingID})
            ' In wrapped style the single return value is element 0. No parameter is ByRef, so the
            ' array holds nothing else.
            Return CType(results(0),strucGetPropertiesAvailableForCylavioBookings)
        End Function
        
        ''' <summary>
        ''' Shorthand for the overload below with no userState; the result arrives only through
        ''' GetPropertiesAvailableForCylavioBookingsCompleted.
        ''' </summary>
        Public Overloads Sub GetPropertiesAvailableForCylavioBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CylavioBookingID As Integer)
            ' Passing Nothing as userState means only one Nothing-state call can be pending on
            ' this instance at a time. Starting another one through any overload that passes
            ' Nothing, before the first has completed, is rejected by the framework.
            Me.GetPropertiesAvailableForCylavioBookingsAsync(Username, Password, UserID, CylavioBookingID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both GetPropertiesAvailableForCylavioBookingsAsync overloads end here, and the short one
        ''' arrives with userState Nothing. The method returns as soon as the request is queued, so
        ''' the caller gets no value directly and must read the outcome from
        ''' GetPropertiesAvailableForCylavioBookingsCompleted.
        ''' </summary>
        Public Overloads Sub GetPropertiesAvailableForCylavioBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CylavioBookingID As Integer, ByVal userState As Object)
            ' The test runs on every call, but the assignment happens only on the first, and the
            ' delegate then stays bound to this instance's completion method for the life of the
            ' object.
            If (Me.GetPropertiesAvailableForCylavioBookingsOperationCompleted Is Nothing) Then
                Me.GetPropertiesAvailableForCylavioBookingsOperationCompleted = AddressOf Me.OnGetPropertiesAvailableForCylavioBookingsOperationCompleted
            End If
            ' The four values follow the synchronous function's order: Username, Password, UserID,
            ' CylavioBookingID. Swapping the two Integers would still compile and run, but each
            ' value would be sent under the other's element name.
            Me.InvokeAsync("GetPropertiesAvailableForCylavioBookings", New Object() {Username, Password, UserID, CylavioBookingID}, Me.GetPropertiesAvailableForCylavioBookingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called for any GetPropertiesAvailableForCylavioBookings call started through InvokeAsync
        ''' on this instance. When several are pending, only invokeArgs.UserState tells which call
        ''' produced the reply.
        ''' </summary>
        Private Sub OnGetPropertiesAvailableForCylavioBookingsOperationCompleted(ByVal arg As Object)
            ' RaiseEvent on its own already does nothing when no handler is attached. Testing
            ' first only skips the cast and the EventArgs allocation in that case.
            If (Not (Me.GetPropertiesAvailableForCylavioBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed on, not just element 0, together with Error,
                ' Cancelled and the caller's UserState, so handlers see the same outcome cases
                ' that InvokeCompletedEventArgs carries.
                RaiseEvent GetPropertiesAvailableForCylavioBookingsCompleted(Me, New GetPropertiesAvailableForCylavioBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This uses the same wrapped literal binding as the other operations: the SOAP action is
        ''' the shared namespace followed by the operation name, and requests and replies both use
        ''' that one namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQuickPropertySetup", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuickPropertySetup(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' The DataSet reply is deserialized with its schema and rows, so the time and memory
            ' this call takes grow with the number of rows returned.
            Dim results() As Object = Me.Invoke("GetQuickPropertySetup", New Object() {Username, Password, UserID})
            ' If results(0) is Nothing, CType passes Nothing through rather than throwing, so a
            ' caller must allow for a Nothing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This overload adds no behaviour beyond fixing userState to Nothing. Any change to how
        ''' the call is made belongs in the overload below.
        ''' </summary>
        Public Overloads Sub GetQuickPropertySetupAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetQuickPropertySetupAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetQuickPropertySetupAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' As with the other operations, the callback field is set once and reused. Clearing it
            ' is not needed between calls.
            If (Me.GetQuickPropertySetupOperationCompleted Is Nothing) Then
                ' AddressOf creates a delegate bound to Me, so the callback runs against this
                ' proxy instance and raises this instance's GetQuickPropertySetupCompleted.
                Me.GetQuickPropertySetupOperationCompleted = AddressOf Me.OnGetQuickPropertySetupOperationCompleted
            End If
            ' The three arguments match GetQuickPropertySetup's Username, Password and UserID. The
            ' DataSet it returns is not available here and reaches handlers only through the
            ' Completed event.
            Me.InvokeAsync("GetQuickPropertySetup", New Object() {Username, Password, UserID}, Me.GetQuickPropertySetupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion target for GetQuickPropertySetupAsync. When Invoke would have
        ''' thrown, Error is set instead, so SOAP faults and transport failures show up in the
        ''' handler, not in a Try block around the Async call.
        ''' </summary>
        Private Sub OnGetQuickPropertySetupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQuickPropertySetupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQuickPropertySetupCompleted(Me, New GetQuickPropertySetupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet and gets a String back. The DataSet travels as XML, so the service sees
        ''' the table and column names exactly as the caller built them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveQuickPropertySetup", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuickPropertySetup(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsProperties As System.Data.DataSet) As String
            ' The array stores a reference to dsProperties, not a copy, and Invoke writes the
            ' request before it returns. Changes made to the DataSet after Invoke returns do not
            ' reach the service.
            Dim results() As Object = Me.Invoke("SaveQuickPropertySetup", New Object() {Username, Password, UserID, dsProperties})
            ' If results(0) is Nothing, the function returns Nothing rather than an empty String,
            ' so code that uses the result directly must allow for Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload forwards userState as Nothing. If saves may overlap on one instance, pass
        ''' a distinct userState object to each through the overload below; calls made through this
        ''' one can't overlap.
        ''' </summary>
        Public Overloads Sub SaveQuickPropertySetupAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsProperties As System.Data.DataSet)
            Me.SaveQuickPropertySetupAsync(Username, Password, UserID, dsProperties, Nothing)
        End Sub
        
        Public Overloads Sub SaveQuickPropertySetupAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsProperties As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveQuickPropertySetupOperationCompleted Is Nothing) Then
                Me.SaveQuickPropertySetupOperationCompleted = AddressOf Me.OnSaveQuickPropertySetupOperationCompleted
            End If
            ' The argument order matches SaveQuickPropertySetup, with the DataSet last, after
            ' UserID.
            Me.InvokeAsync("SaveQuickPropertySetup", New Object() {Username, Password, UserID, dsProperties}, Me.SaveQuickPropertySetupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The callback is posted to the synchronization context captured at the call. Where there
        ''' is none, as in a console or service host, it runs on a thread-pool thread, so handlers
        ''' there must not assume the calling thread.
        ''' </summary>
        Private Sub OnSaveQuickPropertySetupOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveQuickPropertySetupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveQuickPropertySetupCompleted(Me, New SaveQuickPropertySetupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same shape as SaveQuickPropertySetup, but the DataSet parameter is named
        ''' ds. In wrapped style that name becomes the request element, so renaming it changes the
        ''' message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportHBBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportHBBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The call blocks until the import reply arrives. Uploading a large DataSet and the
            ' server's work on it both count against the inherited Timeout, which this method
            ' leaves unchanged.
            Dim results() As Object = Me.Invoke("ImportHBBookings", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ImportHBBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.ImportHBBookingsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the import without blocking. The String reply comes later through
        ''' ImportHBBookingsCompleted, and an exception that the synchronous form would throw
        ''' arrives instead as the event's Error.
        ''' </summary>
        Public Overloads Sub ImportHBBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.ImportHBBookingsOperationCompleted Is Nothing) Then
                Me.ImportHBBookingsOperationCompleted = AddressOf Me.OnImportHBBookingsOperationCompleted
            End If
            Me.InvokeAsync("ImportHBBookings", New Object() {Username, Password, UserID, ds}, Me.ImportHBBookingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handlers run inside this method. An exception thrown by a handler surfaces on the thread
        ''' running the callback, not at the caller of ImportHBBookingsAsync.
        ''' </summary>
        Private Sub OnImportHBBookingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ImportHBBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportHBBookingsCompleted(Me, New ImportHBBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other operations, this one sends a strucCylavioBooking instance, which
        ''' XmlSerializer writes as nested XML under the BookingDetails element, and it returns an
        ''' Integer rather than a String or DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddNewCylavioBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewCylavioBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingDetails As strucCylavioBooking, ByVal Imported As Boolean) As Integer
            ' There are five arguments in declared order, with BookingDetails fourth and Imported
            ' fifth. Imported is a Boolean and cannot be Nothing, so it always goes out as true or
            ' false.
            Dim results() As Object = Me.Invoke("AddNewCylavioBooking", New Object() {Username, Password, UserID, BookingDetails, Imported})
            ' The Integer reply is converted with CType. With Option Strict Off, a value that
            ' cannot convert fails only here, at run time.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddNewCylavioBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingDetails As strucCylavioBooking, ByVal Imported As Boolean)
            Me.AddNewCylavioBookingAsync(Username, Password, UserID, BookingDetails, Imported, Nothing)
        End Sub
        
        ''' <summary>
        ''' Putting Imported into the Object array boxes a copy of the Boolean. The value sent is
        ''' fixed when the array is built, even if the caller's variable changes before the request
        ''' goes out.
        ''' </summary>
        Public Overloads Sub AddNewCylavioBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingDetails As strucCylavioBooking, ByVal Imported As Boolean, ByVal userState As Object)
            If (Me.AddNewCylavioBookingOperationCompleted Is Nothing) Then
                Me.AddNewCylavioBookingOperationCompleted = AddressOf Me.OnAddNewCylavioBookingOperationCompleted
            End If
            Me.InvokeAsync("AddNewCylavioBooking", New Object() {Username, Password, UserID, BookingDetails, Imported}, Me.AddNewCylavioBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewCylavioBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewCylavioBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new EventArgs object is built for each completion, so a handler may keep it
                ' without a later AddNewCylavioBooking reply overwriting it.
                RaiseEvent AddNewCylavioBookingCompleted(Me, New AddNewCylavioBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes only Username, Password and UserID, and returns a DataSet rebuilt
        ''' from the reply XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CRSGetApprovedMCs", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CRSGetApprovedMCs(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CRSGetApprovedMCs", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub CRSGetApprovedMCsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.CRSGetApprovedMCsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Calls made with distinct userState objects can be pending at the same time on this
        ''' instance. Each raises CRSGetApprovedMCsCompleted separately, as its reply is processed,
        ''' which need not be the order in which the calls were made.
        ''' </summary>
        Public Overloads Sub CRSGetApprovedMCsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.CRSGetApprovedMCsOperationCompleted Is Nothing) Then
                Me.CRSGetApprovedMCsOperationCompleted = AddressOf Me.OnCRSGetApprovedMCsOperationCompleted
            End If
            Me.InvokeAsync("CRSGetApprovedMCs", New Object() {Username, Password, UserID}, Me.CRSGetApprovedMCsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCRSGetApprovedMCsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CRSGetApprovedMCsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CRSGetApprovedMCsCompleted(Me, New CRSGetApprovedMCsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation identifies the booking by RowID, while the other booking operations use
        ''' CylavioBookingID. The element sent is named RowID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteCylavioBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCylavioBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
            ' The String reply is returned as is. This method does not interpret it, so the caller
            ' must check any success or error text that the service puts in it.
            Dim results() As Object = Me.Invoke("DeleteCylavioBooking", New Object() {Username, Password, UserID, RowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteCylavioBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer)
            Me.DeleteCylavioBookingAsync(Username, Password, UserID, RowID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the delete without waiting. A call cancelled through CancelAsync with its
        ''' userState reports Cancelled, but that outcome does not show whether the service had
        ''' already carried out the delete.
        ''' </summary>
        Public Overloads Sub DeleteCylavioBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            If (Me.DeleteCylavioBookingOperationCompleted Is Nothing) Then
                Me.DeleteCylavioBookingOperationCompleted = AddressOf Me.OnDeleteCylavioBookingOperationCompleted
            End If
            Me.InvokeAsync("DeleteCylavioBooking", New Object() {Username, Password, UserID, RowID}, Me.DeleteCylavioBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteCylavioBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteCylavioBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteCylavioBookingCompleted(Me, New DeleteCylavioBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only Username, Password and UserID are sent, and the client gets a single String back.
        ''' This method shapes no other part of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CRSNotifyMCsOfNewBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CRSNotifyMCsOfNewBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As String
            Dim results() As Object = Me.Invoke("CRSNotifyMCsOfNewBookings", New Object() {Username, Password, UserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CRSNotifyMCsOfNewBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.CRSNotifyMCsOfNewBookingsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub CRSNotifyMCsOfNewBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.CRSNotifyMCsOfNewBookingsOperationCompleted Is Nothing) Then
                Me.CRSNotifyMCsOfNewBookingsOperationCompleted = AddressOf Me.OnCRSNotifyMCsOfNewBookingsOperationCompleted
            End If
            ' The same three arguments as CRSNotifyMCsOfNewBookings, in the same order.
            Me.InvokeAsync("CRSNotifyMCsOfNewBookings", New Object() {Username, Password, UserID}, Me.CRSNotifyMCsOfNewBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCRSNotifyMCsOfNewBookingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CRSNotifyMCsOfNewBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CRSNotifyMCsOfNewBookingsCompleted(Me, New CRSNotifyMCsOfNewBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Integer element here is named MCUserID, not UserID as in most operations in this
        ''' class. Renaming the parameter to match the others would change the element name that is
        ''' sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CRSConfirmBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CRSConfirmBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer) As String
            ' MCUserID and CylavioBookingID are both Integers, so swapping them in this array
            ' still compiles and runs, but each value is sent under the wrong name.
            Dim results() As Object = Me.Invoke("CRSConfirmBooking", New Object() {Username, Password, MCUserID, CylavioBookingID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CRSConfirmBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer)
            Me.CRSConfirmBookingAsync(Username, Password, MCUserID, CylavioBookingID, Nothing)
        End Sub
        
        Public Overloads Sub CRSConfirmBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal userState As Object)
            If (Me.CRSConfirmBookingOperationCompleted Is Nothing) Then
                Me.CRSConfirmBookingOperationCompleted = AddressOf Me.OnCRSConfirmBookingOperationCompleted
            End If
            Me.InvokeAsync("CRSConfirmBooking", New Object() {Username, Password, MCUserID, CylavioBookingID}, Me.CRSConfirmBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnCRSConfirmBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.CRSConfirmBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CRSConfirmBookingCompleted(Me, New CRSConfirmBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three Integers, MCUserID, CylavioBookingID and PropertyID, and returns a
        ''' strucAdminPropertyDetails that XmlSerializer rebuilds from the reply XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CRSGetAdminPropertyDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CRSGetAdminPropertyDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal PropertyID As Integer) As strucAdminPropertyDetails
            Dim results() As Object = Me.Invoke("CRSGetAdminPropertyDetails", New Object() {Username, Password, MCUserID, CylavioBookingID, PropertyID})
            Return CType(results(0),strucAdminPropertyDetails)
        End Function
        
        Public Overloads Sub CRSGetAdminPropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal PropertyID As Integer)
            Me.CRSGetAdminPropertyDetailsAsync(Username, Password, MCUserID, CylavioBookingID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState, the sixth parameter, is never placed in the request array. It stays on the
        ''' client and comes back only through CRSGetAdminPropertyDetailsCompleted.
        ''' </summary>
        Public Overloads Sub CRSGetAdminPropertyDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CylavioBookingID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.CRSGetAdminPropertyDetailsOperationCompleted Is Nothing) Then
                Me.CRSGetAdminPropertyDetailsOperationCompleted = AddressOf Me.OnCRSGetAdminPropertyDetailsOperationCompleted
            End If
            Me.InvokeAsync("CRSGetAdminPropertyDetails", New Object() {Username, Password, MCUserID, CylavioBookingID, PropertyID}, Me.CRSGetAdminPropertyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCRSGetAdminPropertyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CRSGetAdminPropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CRSGetAdminPropertyDetailsCompleted(Me, New CRSGetAdminPropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three Date parameters are value types and cannot be Nothing; a caller passing
        ''' Nothing sends DateTime.MinValue. Each is written as an xs:dateTime, and whether it
        ''' carries a time zone marker depends on the Date's Kind.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetNotifications", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotifications(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TopX As Integer, ByVal IncludeRead As Boolean, ByVal FromDate As Date, ByVal ToDate As Date, ByVal LastReadDate As Date, ByVal InitialPoll As Boolean) As sGetNotifications
            ' Both Booleans and TopX are likewise always present in the request, whatever values
            ' the caller passes.
            Dim results() As Object = Me.Invoke("GetNotifications", New Object() {Username, Password, UserID, TopX, IncludeRead, FromDate, ToDate, LastReadDate, InitialPoll})
            Return CType(results(0),sGetNotifications)
        End Function
        
        ''' <summary>
        ''' This overload fixes userState to Nothing, so repeated calls through it fail while an
        ''' earlier GetNotifications call made the same way is still pending on this instance.
        ''' </summary>
        Public Overloads Sub GetNotificationsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TopX As Integer, ByVal IncludeRead As Boolean, ByVal FromDate As Date, ByVal ToDate As Date, ByVal LastReadDate As Date, ByVal InitialPoll As Boolean)
            Me.GetNotificationsAsync(Username, Password, UserID, TopX, IncludeRead, FromDate, ToDate, LastReadDate, InitialPoll, Nothing)
        End Sub
        
        Public Overloads Sub GetNotificationsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TopX As Integer, ByVal IncludeRead As Boolean, ByVal FromDate As Date, ByVal ToDate As Date, ByVal LastReadDate As Date, ByVal InitialPoll As Boolean, ByVal userState As Object)
            If (Me.GetNotificationsOperationCompleted Is Nothing) Then
                Me.GetNotificationsOperationCompleted = AddressOf Me.OnGetNotificationsOperationCompleted
            End If
            ' The nine values must stay in this order. FromDate, ToDate and LastReadDate share one
            ' type, as do IncludeRead and InitialPoll, so a mix-up within either group compiles
            ' and sends values under the wrong names.
            Me.InvokeAsync("GetNotifications", New Object() {Username, Password, UserID, TopX, IncludeRead, FromDate, ToDate, LastReadDate, InitialPoll}, Me.GetNotificationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once for each GetNotificationsAsync reply. When several calls are pending,
        ''' invokeArgs.UserState is what tells the handler which request an sGetNotifications result
        ''' belongs to.
        ''' </summary>
        Private Sub OnGetNotificationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotificationsCompleted(Me, New GetNotificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MarkAsRead is only passed to the service in the request. This client keeps no read state
        ''' of its own and does nothing with the flag locally.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetNotificationMessage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotificationMessage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer, ByVal MarkAsRead As Boolean) As String
            ' The message body comes back as a plain String and is returned unchanged.
            Dim results() As Object = Me.Invoke("GetNotificationMessage", New Object() {Username, Password, UserID, NotificationRowID, MarkAsRead})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNotificationMessageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer, ByVal MarkAsRead As Boolean)
            Me.GetNotificationMessageAsync(Username, Password, UserID, NotificationRowID, MarkAsRead, Nothing)
        End Sub
        
        Public Overloads Sub GetNotificationMessageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer, ByVal MarkAsRead As Boolean, ByVal userState As Object)
            If (Me.GetNotificationMessageOperationCompleted Is Nothing) Then
                Me.GetNotificationMessageOperationCompleted = AddressOf Me.OnGetNotificationMessageOperationCompleted
            End If
            ' NotificationRowID comes before MarkAsRead, as in the synchronous function.
            Me.InvokeAsync("GetNotificationMessage", New Object() {Username, Password, UserID, NotificationRowID, MarkAsRead}, Me.GetNotificationMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotificationMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotificationMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The message String reaches handlers inside Results together with the call's
                ' userState. A handler serving several pending calls can match each message to its
                ' NotificationRowID only through the userState it chose.
                RaiseEvent GetNotificationMessageCompleted(Me, New GetNotificationMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
