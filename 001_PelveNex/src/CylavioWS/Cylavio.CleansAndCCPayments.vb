' Client-side SOAP proxy calls to a remote web service for cleaners, scheduled cleans and
' credit-card payment actions: deleting, commenting on, authorizing, approving and moving a
' payment into escrow. Each operation comes in up to three forms. A blocking function calls Invoke
' and casts the first returned element. A short Async overload forwards Nothing as user state. A
' full Async overload stores a completion callback once and calls InvokeAsync. When a background
' call ends, the matching private On...Completed method wraps the framework's
' InvokeCompletedEventArgs in an operation-specific args object and raises the public Completed
' event; callback fields and events are shared by all calls of that operation on the instance.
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
        ''' The argument is typed Object because the callback is a SendOrPostCallback passed to
        ''' InvokeAsync. It is cast to InvokeCompletedEventArgs to reach the results, error,
        ''' cancellation flag and user state.
        ''' </summary>
        Private Sub OnGetCleanTypesOperationCompleted(ByVal arg As Object)
            ' GetCleanTypesCompletedEvent is the hidden delegate field Visual Basic creates behind
            ' the GetCleanTypesCompleted event. It is Nothing until a handler is attached, so with
            ' no subscribers the finished call is dropped without allocating event args.
            If (Not (Me.GetCleanTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded beside Results so a handler can tell an
                ' exception or a cancellation apart from a normal reply before it reads the
                ' result.
                RaiseEvent GetCleanTypesCompleted(Me, New GetCleanTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped: the request is one element named GetCleaners in the given
        ''' namespace, whose children are named after the parameters, and the first string is the
        ''' SOAPAction header. Renaming a parameter here changes the XML element sent, even though
        ''' every Visual Basic call site would still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCleaners", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCleaners(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Invoke serializes the array by position against this method's parameter list, so the
            ' order Username, password, MCUserID must match the signature. The call blocks until
            ' the reply arrives, and an error reported by the service surfaces here as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("GetCleaners", New Object() {Username, password, MCUserID})
            ' The operation's return value is element zero of the results array. CType of a
            ' Nothing element gives Nothing, so callers should check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' With no user state, handlers see UserState as Nothing and cannot tell concurrent
        ''' GetCleaners calls apart by it.
        ''' </summary>
        Public Overloads Sub GetCleanersAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer)
            Me.GetCleanersAsync(Username, password, MCUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetCleanersAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous GetCleaners call and reused
            ' afterwards. It only points back to OnGetCleanersOperationCompleted, so one instance
            ' serves every later call.
            If (Me.GetCleanersOperationCompleted Is Nothing) Then
                Me.GetCleanersOperationCompleted = AddressOf Me.OnGetCleanersOperationCompleted
            End If
            ' InvokeAsync returns at once. The name string must equal the attributed GetCleaners
            ' function's name, because that is how the SOAP binding settings are looked up.
            ' userState travels with the call and returns in the completed event's UserState.
            Me.InvokeAsync("GetCleaners", New Object() {Username, password, MCUserID}, Me.GetCleanersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCleanersOperationCompleted(ByVal arg As Object)
            ' Checking the event's backing field first avoids the cast and allocation when nobody
            ' listens to GetCleanersCompleted.
            If (Not (Me.GetCleanersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion is posted through the synchronization context captured when
                ' InvokeAsync started, so handlers on a UI thread may touch controls directly.
                RaiseEvent GetCleanersCompleted(Me, New GetCleanersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' StartDate and EndDate travel as XML dateTime values and WebVersion as an XML boolean.
        ''' Any range rules on the dates are applied by the service, since nothing here compares
        ''' them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCleans", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCleans(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer, ByVal BID As Integer, ByVal WebVersion As Boolean) As System.Data.DataSet
            ' Eight values go in signature order. For example, GetCleans(u, p, 7, s, e, 0, 0,
            ' True) sends MCUserID 7 as the third child and WebVersion True as the eighth; what a
            ' zero CleanerID or BID means is decided by the service.
            Dim results() As Object = Me.Invoke("GetCleans", New Object() {Username, password, MCUserID, StartDate, EndDate, CleanerID, BID, WebVersion})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCleansAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer, ByVal BID As Integer, ByVal WebVersion As Boolean)
            ' Forwards all eight arguments unchanged, adding Nothing as the user state.
            Me.GetCleansAsync(Username, password, MCUserID, StartDate, EndDate, CleanerID, BID, WebVersion, Nothing)
        End Sub
        
        Public Overloads Sub GetCleansAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer, ByVal BID As Integer, ByVal WebVersion As Boolean, ByVal userState As Object)
            ' Same lazy set-up as the other operations; each operation keeps its own callback
            ' field, so GetCleans completions never reach another operation's handler.
            If (Me.GetCleansOperationCompleted Is Nothing) Then
                Me.GetCleansOperationCompleted = AddressOf Me.OnGetCleansOperationCompleted
            End If
            ' The argument array is the same shape as the blocking call's, and keeping the two in
            ' step matters because both serialize against the GetCleans signature.
            Me.InvokeAsync("GetCleans", New Object() {Username, password, MCUserID, StartDate, EndDate, CleanerID, BID, WebVersion}, Me.GetCleansOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCleansOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of GetCleansCompleted is Nothing when no handler is
            ' subscribed, and then nothing is raised.
            If (Not (Me.GetCleansCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array holds the DataSet at index zero on success; the args object is
                ' built even when Error is set, so handlers must check it.
                RaiseEvent GetCleansCompleted(Me, New GetCleansCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ten parameters, with CleanType, BookingID and PropertyID sent as plain integers. The
        ''' meaning of each code comes from the service, and no checks are made on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddClean", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddClean(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal CleanerID As Integer, ByVal CleanType As Integer, ByVal BookingID As Integer, ByVal CleanDate As Date, ByVal Comments As String, ByVal PropertyID As Integer) As String
            ' The order Username, Password, MCUserID, StaffID, CleanerID, CleanType, BookingID,
            ' CleanDate, Comments, PropertyID must match the signature position by position.
            Dim results() As Object = Me.Invoke("AddClean", New Object() {Username, Password, MCUserID, StaffID, CleanerID, CleanType, BookingID, CleanDate, Comments, PropertyID})
            ' Returns whatever string the service writes back. Nothing here parses it or maps it
            ' to success or failure, so callers must interpret it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AddCleanAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal CleanerID As Integer, ByVal CleanType As Integer, ByVal BookingID As Integer, ByVal CleanDate As Date, ByVal Comments As String, ByVal PropertyID As Integer)
            ' Convenience overload; it passes Nothing as user state.
            Me.AddCleanAsync(Username, Password, MCUserID, StaffID, CleanerID, CleanType, BookingID, CleanDate, Comments, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub AddCleanAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal CleanerID As Integer, ByVal CleanType As Integer, ByVal BookingID As Integer, ByVal CleanDate As Date, ByVal Comments As String, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The delegate is created on first use and cached in AddCleanOperationCompleted for
            ' later AddClean calls.
            If (Me.AddCleanOperationCompleted Is Nothing) Then
                Me.AddCleanOperationCompleted = AddressOf Me.OnAddCleanOperationCompleted
            End If
            ' Comments is sent as a string element; a Nothing value is serialized as an absent or
            ' nil element rather than an empty string, depending on the serializer's rules for
            ' this operation.
            Me.InvokeAsync("AddClean", New Object() {Username, Password, MCUserID, StaffID, CleanerID, CleanType, BookingID, CleanDate, Comments, PropertyID}, Me.AddCleanOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddCleanOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddCleanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply sits at Results index zero and reaches handlers through
                ' AddCleanCompletedEventArgs.
                RaiseEvent AddCleanCompleted(Me, New AddCleanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole DataSet is serialized into the request, schema and rows together, so the
        ''' request grows with the number of cleans it holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCleans", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCleans(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As System.Data.DataSet) As String
            ' dst is the fifth element; the service receives a copy built from the DataSet's state
            ' at serialization time.
            Dim results() As Object = Me.Invoke("SaveCleans", New Object() {Username, Password, MCUserID, StaffID, dst})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As System.Data.DataSet)
            ' Convenience overload with Nothing as user state.
            Me.SaveCleansAsync(Username, Password, MCUserID, StaffID, dst, Nothing)
        End Sub
        
        Public Overloads Sub SaveCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As System.Data.DataSet, ByVal userState As Object)
            ' The callback is cached on first use, so repeated SaveCleans calls reuse one
            ' delegate.
            If (Me.SaveCleansOperationCompleted Is Nothing) Then
                Me.SaveCleansOperationCompleted = AddressOf Me.OnSaveCleansOperationCompleted
            End If
            ' On the asynchronous path the DataSet is serialized after this method returns, so
            ' changing dst before the call completes risks sending altered data.
            Me.InvokeAsync("SaveCleans", New Object() {Username, Password, MCUserID, StaffID, dst}, Me.SaveCleansOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCleansOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCleansCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply string is forwarded unchanged inside SaveCleansCompletedEventArgs.
                RaiseEvent SaveCleansCompleted(Me, New SaveCleansCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation names the user parameter UserID, not MCUserID. Because wrapped literal
        ''' uses parameter names as element names, that spelling is what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveClean", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveClean(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal CleanID As Integer, ByVal PropertyID As Integer, ByVal CleanerID As Integer, ByVal CleanComments As String, ByVal CleanDate As Date, ByVal CleanType As Integer, ByVal IsComplete As Integer, ByVal TimeTaken As Decimal, ByVal CleanCost As Decimal) As String
            ' Thirteen values in signature order. For example, TimeTaken 1.5 and CleanCost 40.00
            ' go as the twelfth and thirteenth children as xs:decimal, keeping exact decimal
            ' digits rather than floating point.
            Dim results() As Object = Me.Invoke("SaveClean", New Object() {Username, Password, UserID, StaffID, CleanID, PropertyID, CleanerID, CleanComments, CleanDate, CleanType, IsComplete, TimeTaken, CleanCost})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveCleanAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal CleanID As Integer, ByVal PropertyID As Integer, ByVal CleanerID As Integer, ByVal CleanComments As String, ByVal CleanDate As Date, ByVal CleanType As Integer, ByVal IsComplete As Integer, ByVal TimeTaken As Decimal, ByVal CleanCost As Decimal)
            ' Forwards all thirteen arguments and adds Nothing as user state.
            Me.SaveCleanAsync(Username, Password, UserID, StaffID, CleanID, PropertyID, CleanerID, CleanComments, CleanDate, CleanType, IsComplete, TimeTaken, CleanCost, Nothing)
        End Sub
        
        Public Overloads Sub SaveCleanAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal CleanID As Integer, ByVal PropertyID As Integer, ByVal CleanerID As Integer, ByVal CleanComments As String, ByVal CleanDate As Date, ByVal CleanType As Integer, ByVal IsComplete As Integer, ByVal TimeTaken As Decimal, ByVal CleanCost As Decimal, ByVal userState As Object)
            ' Lazily caches the completion delegate for SaveClean.
            If (Me.SaveCleanOperationCompleted Is Nothing) Then
                Me.SaveCleanOperationCompleted = AddressOf Me.OnSaveCleanOperationCompleted
            End If
            ' IsComplete is sent as an integer, not a boolean, so the service alone decides which
            ' numbers count as complete.
            Me.InvokeAsync("SaveClean", New Object() {Username, Password, UserID, StaffID, CleanID, PropertyID, CleanerID, CleanComments, CleanDate, CleanType, IsComplete, TimeTaken, CleanCost}, Me.SaveCleanOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCleanOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCleanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveCleanCompleted(Me, New SaveCleanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PropertyID comes before CleanID in this signature; swapping the two integers at a call
        ''' site compiles cleanly but sends each value under the other's element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteClean", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteClean(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CleanID As Integer) As String
            ' Six values in signature order; the result is the service's reply string at index
            ' zero.
            Dim results() As Object = Me.Invoke("DeleteClean", New Object() {Username, Password, MCUserID, StaffID, PropertyID, CleanID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteCleanAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CleanID As Integer)
            ' Convenience overload with Nothing as user state.
            Me.DeleteCleanAsync(Username, Password, MCUserID, StaffID, PropertyID, CleanID, Nothing)
        End Sub
        
        Public Overloads Sub DeleteCleanAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CleanID As Integer, ByVal userState As Object)
            ' Lazily caches the completion delegate for DeleteClean.
            If (Me.DeleteCleanOperationCompleted Is Nothing) Then
                Me.DeleteCleanOperationCompleted = AddressOf Me.OnDeleteCleanOperationCompleted
            End If
            ' The same six values in the same order as the blocking DeleteClean call.
            Me.InvokeAsync("DeleteClean", New Object() {Username, Password, MCUserID, StaffID, PropertyID, CleanID}, Me.DeleteCleanOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteCleanOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteCleanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion carries the reply string at Results index zero.
                RaiseEvent DeleteCleanCompleted(Me, New DeleteCleanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the clean operations, the card-payment operations take PropertyID first and spell
        ''' UserName with a capital N. Both the position and the exact name shape the serialized
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCDeleteCCPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCDeleteCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer) As String
            ' Five values: PropertyID, UserName, Password, MCUserID, CCPaymentID, in that order.
            Dim results() As Object = Me.Invoke("MCDeleteCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MCDeleteCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer)
            ' Convenience overload with Nothing as user state.
            Me.MCDeleteCCPaymentAsync(PropertyID, UserName, Password, MCUserID, CCPaymentID, Nothing)
        End Sub
        
        Public Overloads Sub MCDeleteCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal userState As Object)
            ' Lazily caches the completion delegate for MCDeleteCCPayment.
            If (Me.MCDeleteCCPaymentOperationCompleted Is Nothing) Then
                Me.MCDeleteCCPaymentOperationCompleted = AddressOf Me.OnMCDeleteCCPaymentOperationCompleted
            End If
            ' Runs in the background; the reply string arrives through MCDeleteCCPaymentCompleted.
            Me.InvokeAsync("MCDeleteCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID}, Me.MCDeleteCCPaymentOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCDeleteCCPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCDeleteCCPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCDeleteCCPaymentCompleted(Me, New MCDeleteCCPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCAddCCComment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCAddCCComment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal Comment As String) As String
            ' Comment is the sixth and last value, after the CCPaymentID it attaches to.
            Dim results() As Object = Me.Invoke("MCAddCCComment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, Comment})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MCAddCCCommentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal Comment As String)
            ' Convenience overload with Nothing as user state.
            Me.MCAddCCCommentAsync(PropertyID, UserName, Password, MCUserID, CCPaymentID, Comment, Nothing)
        End Sub
        
        Public Overloads Sub MCAddCCCommentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal Comment As String, ByVal userState As Object)
            ' Lazily caches the completion delegate for MCAddCCComment.
            If (Me.MCAddCCCommentOperationCompleted Is Nothing) Then
                Me.MCAddCCCommentOperationCompleted = AddressOf Me.OnMCAddCCCommentOperationCompleted
            End If
            ' Argument order matches the blocking MCAddCCComment call.
            Me.InvokeAsync("MCAddCCComment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, Comment}, Me.MCAddCCCommentOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCAddCCCommentOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCAddCCCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCAddCCCommentCompleted(Me, New MCAddCCCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one ePaymentType and one eCCStatus value. The XML serializer writes enum members
        ''' by name, so a number with no declared member throws while the request is built and never
        ''' reaches the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Dummy", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dummy(ByVal a As ePaymentType, ByVal y As eCCStatus) As String
            ' The two enum values are the only arguments, in the order a then y.
            Dim results() As Object = Me.Invoke("Dummy", New Object() {a, y})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DummyAsync(ByVal a As ePaymentType, ByVal y As eCCStatus)
            ' Convenience overload with Nothing as user state.
            Me.DummyAsync(a, y, Nothing)
        End Sub
        
        Public Overloads Sub DummyAsync(ByVal a As ePaymentType, ByVal y As eCCStatus, ByVal userState As Object)
            ' Lazily caches the completion delegate for Dummy.
            If (Me.DummyOperationCompleted Is Nothing) Then
                Me.DummyOperationCompleted = AddressOf Me.OnDummyOperationCompleted
            End If
            ' An undeclared enum value fails on this path too, and the failure shows up in the
            ' completed event's Error.
            Me.InvokeAsync("Dummy", New Object() {a, y}, Me.DummyOperationCompleted, userState)
        End Sub
        
        Private Sub OnDummyOperationCompleted(ByVal arg As Object)
            If (Not (Me.DummyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DummyCompleted(Me, New DummyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MCAuthCCPayment and MCApprovePayment take the same nine arguments in the same order and
        ''' differ only in operation name and SOAPAction, so calling the wrong one compiles without
        ''' complaint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCAuthCCPayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCAuthCCPayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
            ' Amount goes as xs:decimal in seventh place, for example 125.50; NotifyOwner and
            ' NotifyGuest follow as eighth and ninth booleans.
            Dim results() As Object = Me.Invoke("MCAuthCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MCAuthCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean)
            ' Convenience overload with Nothing as user state.
            Me.MCAuthCCPaymentAsync(PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, Nothing)
        End Sub
        
        Public Overloads Sub MCAuthCCPaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal userState As Object)
            ' Lazily caches the completion delegate for MCAuthCCPayment.
            If (Me.MCAuthCCPaymentOperationCompleted Is Nothing) Then
                Me.MCAuthCCPaymentOperationCompleted = AddressOf Me.OnMCAuthCCPaymentOperationCompleted
            End If
            ' The nine values go in the same order as the blocking call; the reply string arrives
            ' through MCAuthCCPaymentCompleted.
            Me.InvokeAsync("MCAuthCCPayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest}, Me.MCAuthCCPaymentOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCAuthCCPaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCAuthCCPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCAuthCCPaymentCompleted(Me, New MCAuthCCPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCApprovePayment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCApprovePayment(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean) As String
            ' Same nine-value layout as MCAuthCCPayment; only the operation name sent differs.
            Dim results() As Object = Me.Invoke("MCApprovePayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MCApprovePaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean)
            ' Convenience overload with Nothing as user state.
            Me.MCApprovePaymentAsync(PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest, Nothing)
        End Sub
        
        Public Overloads Sub MCApprovePaymentAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal CCPaymentID As Integer, ByVal BookingID As Integer, ByVal Amount As Decimal, ByVal NotifyOwner As Boolean, ByVal NotifyGuest As Boolean, ByVal userState As Object)
            ' Lazily caches the completion delegate for MCApprovePayment.
            If (Me.MCApprovePaymentOperationCompleted Is Nothing) Then
                Me.MCApprovePaymentOperationCompleted = AddressOf Me.OnMCApprovePaymentOperationCompleted
            End If
            ' The method name string selects the MCApprovePayment binding, which is the only thing
            ' separating it from the authorization call.
            Me.InvokeAsync("MCApprovePayment", New Object() {PropertyID, UserName, Password, MCUserID, CCPaymentID, BookingID, Amount, NotifyOwner, NotifyGuest}, Me.MCApprovePaymentOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCApprovePaymentOperationCompleted(ByVal arg As Object)
            If (Not (Me.MCApprovePaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCApprovePaymentCompleted(Me, New MCApprovePaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fourteen parameters, among them CCPaymentRowID (not CCPaymentID) and three trailing
        ''' booleans EnterIntoEscrow, DeductCCCharges and EnterGuestPayment. How each flag changes
        ''' the result is decided by the service, and their order matters because all three are
        ''' plain booleans.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AssignCCPaymentToEscrow", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssignCCPaymentToEscrow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CCPaymentRowID As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal EscrowDate As Date, ByVal GuestName As String, ByVal BookingID As Integer, ByVal EnterIntoEscrow As Boolean, ByVal DeductCCCharges As Boolean, ByVal EnterGuestPayment As Boolean) As String
            ' For example, Amount 300.00 with EnterIntoEscrow True, DeductCCCharges False and
            ' EnterGuestPayment True sends True, False, True as the last three children; swapping
            ' any two booleans at a call site still compiles.
            Dim results() As Object = Me.Invoke("AssignCCPaymentToEscrow", New Object() {Username, Password, MCUserID, StaffID, PropertyID, CCPaymentRowID, Description, Amount, EscrowDate, GuestName, BookingID, EnterIntoEscrow, DeductCCCharges, EnterGuestPayment})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AssignCCPaymentToEscrowAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal CCPaymentRowID As Integer, ByVal Description As String, ByVal Amount As Decimal, ByVal EscrowDate As Date, ByVal GuestName As String, ByVal BookingID As Integer, ByVal EnterIntoEscrow As Boolean, ByVal DeductCCCharges As Boolean, ByVal EnterGuestPayment As Boolean)
            ' Forwards all fourteen arguments to the overload that takes a user state, passing
            ' Nothing.
            Me.AssignCCPaymentToEscrowAsync(Username, Password, MCUserID, StaffID, PropertyID, CCPaymentRowID, Description, Amount, EscrowDate, GuestName, BookingID, EnterIntoEscrow, DeductCCCharges, EnterGuestPayment, Nothing)
        End Sub
        
    End Class
    
End Namespace
