' Calls a set of remote SOAP operations for bookings, dashboard schedules, cleans, stored card
' lists, rate band checks, blackout dates and quotes. Most operations come as a blocking function
' plus a pair of Async overloads and a private completion handler. A blocking call passes its
' arguments to the inherited Invoke by operation name and casts the first result element to the
' declared return type. An Async call lazily creates and caches one callback delegate per
' operation and hands it to InvokeAsync. That callback later wraps the outcome in a per-operation
' event-args object and raises the matching Completed event. The name string ties each call to the
' method carrying that name's SOAP attribute, so names and argument order must stay in step.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub GetFutureBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in the field, so later
            ' GetFutureBookings async calls reuse the same instance instead of allocating a new
            ' one each time. The delegate points at OnGetFutureBookingsOperationCompleted below.
            If (Me.GetFutureBookingsOperationCompleted Is Nothing) Then
                Me.GetFutureBookingsOperationCompleted = AddressOf Me.OnGetFutureBookingsOperationCompleted
            End If
            ' InvokeAsync finds SOAP metadata through the name GetFutureBookings and serializes
            ' these four values in this order. It later runs the cached callback through the
            ' synchronization context that was current when this call was made, such as a UI
            ' thread. A non-null userState must differ from every other call still pending on this
            ' instance, or the base class throws. The userState comes back unchanged in the event
            ' args, so callers can match replies to requests.
            Me.InvokeAsync("GetFutureBookings", New Object() {Username, Password, MCUserID, PropertyID}, Me.GetFutureBookingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome from the base class once the reply, a fault or a cancellation is
        ''' known, and turns it into the typed GetFutureBookingsCompleted event.
        ''' </summary>
        Private Sub OnGetFutureBookingsOperationCompleted(ByVal arg As Object)
            ' GetFutureBookingsCompletedEvent is the hidden backing field of the
            ' GetFutureBookingsCompleted event. When no handler is attached, the reply is dropped
            ' without building any event args.
            If (Not (Me.GetFutureBookingsCompletedEvent) Is Nothing) Then
                ' The callback argument passed by InvokeAsync is an InvokeCompletedEventArgs. Its
                ' Results holds the deserialized return values, Error holds any fault or transport
                ' exception, and Cancelled tells whether the call was cancelled.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four pieces are copied into the operation-specific args, so a handler should
                ' check Error and Cancelled before relying on the result.
                RaiseEvent GetFutureBookingsCompleted(Me, New GetFutureBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/GetAOADesciptionFromID", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAOADesciptionFromID(ByVal MCUserID As Integer, ByVal CategoryID As Integer) As String
            ' Invoke blocks until the reply arrives. It matches the name against the
            ' SoapDocumentMethod attribute above to build a wrapped literal request whose child
            ' elements follow the array order. A SOAP fault or network failure surfaces as an
            ' exception here rather than as a return value.
            Dim results() As Object = Me.Invoke("GetAOADesciptionFromID", New Object() {MCUserID, CategoryID})
            ' With wrapped parameters the return value is element 0 of the result array. A Nothing
            ' there stays Nothing for this String, so callers should allow for it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAOADesciptionFromIDAsync(ByVal MCUserID As Integer, ByVal CategoryID As Integer)
            ' Passing Nothing as userState lets several such calls be pending at once. However, it
            ' gives no state by which a caller can later tell them apart or cancel one.
            Me.GetAOADesciptionFromIDAsync(MCUserID, CategoryID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAOADesciptionFromIDAsync(ByVal MCUserID As Integer, ByVal CategoryID As Integer, ByVal userState As Object)
            ' Same lazy, once-only delegate setup as every other async operation in this class,
            ' keyed to this operation's own field and handler.
            If (Me.GetAOADesciptionFromIDOperationCompleted Is Nothing) Then
                Me.GetAOADesciptionFromIDOperationCompleted = AddressOf Me.OnGetAOADesciptionFromIDOperationCompleted
            End If
            ' The async path reuses the synchronous method's metadata by name. The array order
            ' must therefore match GetAOADesciptionFromID's parameter list: user ID first, then
            ' category ID.
            Me.InvokeAsync("GetAOADesciptionFromID", New Object() {MCUserID, CategoryID}, Me.GetAOADesciptionFromIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAOADesciptionFromIDOperationCompleted(ByVal arg As Object)
            ' Skips work when nobody subscribed to GetAOADesciptionFromIDCompleted, which the
            ' backing field being Nothing shows.
            If (Not (Me.GetAOADesciptionFromIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAOADesciptionFromIDCompleted(Me, New GetAOADesciptionFromIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/GetDashboardSchedule", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDashboardSchedule(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer) As System.Data.DataSet
            ' Sends credentials, user ID and DaysAhead exactly as given; no range check on
            ' DaysAhead happens here. The reply is deserialized as a DataSet, so its tables and
            ' columns are whatever the service supplies.
            Dim results() As Object = Me.Invoke("GetDashboardSchedule", New Object() {Username, Password, UserID, DaysAhead})
            ' The cast assumes element 0 holds a DataSet or Nothing; any other type would make
            ' CType throw.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDashboardScheduleAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer)
            ' Forwards to the five-argument overload with no state, so completion still arrives
            ' through GetDashboardScheduleCompleted.
            Me.GetDashboardScheduleAsync(Username, Password, UserID, DaysAhead, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDashboardScheduleAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DaysAhead As Integer, ByVal userState As Object)
            If (Me.GetDashboardScheduleOperationCompleted Is Nothing) Then
                Me.GetDashboardScheduleOperationCompleted = AddressOf Me.OnGetDashboardScheduleOperationCompleted
            End If
            ' Argument order matches GetDashboardSchedule's signature: Username, Password, UserID,
            ' DaysAhead.
            Me.InvokeAsync("GetDashboardSchedule", New Object() {Username, Password, UserID, DaysAhead}, Me.GetDashboardScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDashboardScheduleOperationCompleted(ByVal arg As Object)
            ' A handler must be attached before the reply arrives. Attaching it later means this
            ' check sees Nothing and that reply is discarded.
            If (Not (Me.GetDashboardScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDashboardScheduleCompleted(Me, New GetDashboardScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/GetBookings", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookings(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnCancelled As Boolean, ByVal BookingID As Integer, ByVal BookingScheduleScreen As Boolean, ByVal FromDate As Date) As System.Data.DataSet
            ' The nine values are serialized by position against GetBookings' parameter names.
            ' Reordering the signature without updating this array would send values under the
            ' wrong element names. FromDate travels as an XML dateTime.
            Dim results() As Object = Me.Invoke("GetBookings", New Object() {Username, Password, OwnerUserID, LoggedOnUserID, PropertyID, ReturnCancelled, BookingID, BookingScheduleScreen, FromDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnCancelled As Boolean, ByVal BookingID As Integer, ByVal BookingScheduleScreen As Boolean, ByVal FromDate As Date)
            ' Supplies Nothing as state; all nine booking arguments are forwarded unchanged.
            Me.GetBookingsAsync(Username, Password, OwnerUserID, LoggedOnUserID, PropertyID, ReturnCancelled, BookingID, BookingScheduleScreen, FromDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal LoggedOnUserID As Integer, ByVal PropertyID As Integer, ByVal ReturnCancelled As Boolean, ByVal BookingID As Integer, ByVal BookingScheduleScreen As Boolean, ByVal FromDate As Date, ByVal userState As Object)
            If (Me.GetBookingsOperationCompleted Is Nothing) Then
                Me.GetBookingsOperationCompleted = AddressOf Me.OnGetBookingsOperationCompleted
            End If
            ' Uses the same nine-element array as the blocking call, so both paths must change
            ' together.
            Me.InvokeAsync("GetBookings", New Object() {Username, Password, OwnerUserID, LoggedOnUserID, PropertyID, ReturnCancelled, BookingID, BookingScheduleScreen, FromDate}, Me.GetBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingsOperationCompleted(ByVal arg As Object)
            ' Raises GetBookingsCompleted only when a handler exists.
            If (Not (Me.GetBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBookingsCompleted(Me, New GetBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/iPhoneGetBookings", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function iPhoneGetBookings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' Takes a smaller argument set than GetBookings: credentials, MCUserID, PropertyID and
            ' BookingID, in that order.
            Dim results() As Object = Me.Invoke("iPhoneGetBookings", New Object() {Username, Password, MCUserID, PropertyID, BookingID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub iPhoneGetBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Delegates to the state-taking overload with Nothing as userState.
            Me.iPhoneGetBookingsAsync(Username, Password, MCUserID, PropertyID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub iPhoneGetBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.iPhoneGetBookingsOperationCompleted Is Nothing) Then
                Me.iPhoneGetBookingsOperationCompleted = AddressOf Me.OniPhoneGetBookingsOperationCompleted
            End If
            ' The name string iPhoneGetBookings selects both the SOAP action and the parameter
            ' metadata used to serialize the five values.
            Me.InvokeAsync("iPhoneGetBookings", New Object() {Username, Password, MCUserID, PropertyID, BookingID}, Me.iPhoneGetBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OniPhoneGetBookingsOperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the other handlers, against this operation's own event
            ' field.
            If (Not (Me.iPhoneGetBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent iPhoneGetBookingsCompleted(Me, New iPhoneGetBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/iPhoneGetCleans", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function iPhoneGetCleans(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' Has the same argument shape as iPhoneGetBookings but names a different operation.
            ' Only the name string and the attribute above decide which service method runs.
            Dim results() As Object = Me.Invoke("iPhoneGetCleans", New Object() {Username, Password, MCUserID, PropertyID, BookingID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub iPhoneGetCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Convenience overload without state for iPhoneGetCleans.
            Me.iPhoneGetCleansAsync(Username, Password, MCUserID, PropertyID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub iPhoneGetCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.iPhoneGetCleansOperationCompleted Is Nothing) Then
                Me.iPhoneGetCleansOperationCompleted = AddressOf Me.OniPhoneGetCleansOperationCompleted
            End If
            ' Sends the five values in signature order with the cached iPhoneGetCleans callback.
            Me.InvokeAsync("iPhoneGetCleans", New Object() {Username, Password, MCUserID, PropertyID, BookingID}, Me.iPhoneGetCleansOperationCompleted, userState)
        End Sub
        
        Private Sub OniPhoneGetCleansOperationCompleted(ByVal arg As Object)
            ' Completion for cleans raises its own event, independent of the bookings event.
            If (Not (Me.iPhoneGetCleansCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent iPhoneGetCleansCompleted(Me, New iPhoneGetCleansCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/GetMCCreditCardList", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCCreditCardList(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String) As System.Data.DataSet
            ' MCUserID is a String in this operation, so it is serialized as text rather than as
            ' an integer element.
            Dim results() As Object = Me.Invoke("GetMCCreditCardList", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMCCreditCardListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String)
            ' Forwards the three arguments with Nothing as state.
            Me.GetMCCreditCardListAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMCCreditCardListAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As String, ByVal userState As Object)
            If (Me.GetMCCreditCardListOperationCompleted Is Nothing) Then
                Me.GetMCCreditCardListOperationCompleted = AddressOf Me.OnGetMCCreditCardListOperationCompleted
            End If
            ' The credentials and the string user ID go out in the same order as the blocking
            ' call.
            Me.InvokeAsync("GetMCCreditCardList", New Object() {Username, Password, MCUserID}, Me.GetMCCreditCardListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCCreditCardListOperationCompleted(ByVal arg As Object)
            ' The typed args class for this operation wraps the returned card list DataSet.
            If (Not (Me.GetMCCreditCardListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMCCreditCardListCompleted(Me, New GetMCCreditCardListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/SaveMCCreditCardList", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveMCCreditCardList(ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal ds As System.Data.DataSet) As Boolean
            ' The order differs from most operations here: the user ID comes before the
            ' credentials, following this method's own signature. The DataSet argument is
            ' serialized with its schema and row data.
            Dim results() As Object = Me.Invoke("SaveMCCreditCardList", New Object() {MCUserID, Username, Password, ds})
            ' CType of a Nothing element to Boolean gives False, so an absent result reads the
            ' same as a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveMCCreditCardListAsync(ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal ds As System.Data.DataSet)
            ' Keeps the user-ID-first order when forwarding to the state-taking overload.
            Me.SaveMCCreditCardListAsync(MCUserID, Username, Password, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveMCCreditCardListAsync(ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveMCCreditCardListOperationCompleted Is Nothing) Then
                Me.SaveMCCreditCardListOperationCompleted = AddressOf Me.OnSaveMCCreditCardListOperationCompleted
            End If
            ' The array must mirror SaveMCCreditCardList's parameter order exactly, including the
            ' DataSet last.
            Me.InvokeAsync("SaveMCCreditCardList", New Object() {MCUserID, Username, Password, ds}, Me.SaveMCCreditCardListOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveMCCreditCardListOperationCompleted(ByVal arg As Object)
            ' Raises SaveMCCreditCardListCompleted only when a handler is attached.
            If (Not (Me.SaveMCCreditCardListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveMCCreditCardListCompleted(Me, New SaveMCCreditCardListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/CheckRateBandClash", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckRateBandClash(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal PropertyID As Integer) As String
            ' UserID is a String here, while PropertyID is an Integer. The service's reply is
            ' returned as text, with no interpretation in this method.
            Dim results() As Object = Me.Invoke("CheckRateBandClash", New Object() {Username, Password, UserID, PropertyID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckRateBandClashAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal PropertyID As Integer)
            ' Forwards to the overload that takes state, passing Nothing.
            Me.CheckRateBandClashAsync(Username, Password, UserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckRateBandClashAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.CheckRateBandClashOperationCompleted Is Nothing) Then
                Me.CheckRateBandClashOperationCompleted = AddressOf Me.OnCheckRateBandClashOperationCompleted
            End If
            ' The four values are serialized positionally under CheckRateBandClash's parameter
            ' names.
            Me.InvokeAsync("CheckRateBandClash", New Object() {Username, Password, UserID, PropertyID}, Me.CheckRateBandClashOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckRateBandClashOperationCompleted(ByVal arg As Object)
            ' Completion for the rate band check goes only to subscribers of
            ' CheckRateBandClashCompleted.
            If (Not (Me.CheckRateBandClashCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckRateBandClashCompleted(Me, New CheckRateBandClashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/CancelBooking", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As String
            ' Seven values go out in this exact order. MCUserID, OwnerUserID, StaffID, PropertyID
            ' and BookingID are all Integers, so swapping two of them still compiles but sends the
            ' wrong identifiers.
            Dim results() As Object = Me.Invoke("CancelBooking", New Object() {Username, Password, MCUserID, OwnerUserID, StaffID, PropertyID, BookingID})
            ' The service's answer is returned as a String; a Nothing element stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Passes Nothing as state, so this cancellation request cannot be told apart from
            ' other stateless calls when it completes.
            Me.CancelBookingAsync(Username, Password, MCUserID, OwnerUserID, StaffID, PropertyID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.CancelBookingOperationCompleted Is Nothing) Then
                Me.CancelBookingOperationCompleted = AddressOf Me.OnCancelBookingOperationCompleted
            End If
            ' The same seven-element array as the blocking call, with the cached CancelBooking
            ' callback.
            Me.InvokeAsync("CancelBooking", New Object() {Username, Password, MCUserID, OwnerUserID, StaffID, PropertyID, BookingID}, Me.CancelBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelBookingOperationCompleted(ByVal arg As Object)
            ' Raises CancelBookingCompleted only when a handler is attached.
            If (Not (Me.CancelBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelBookingCompleted(Me, New CancelBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/AddBlackoutDates", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddBlackoutDates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal OwnerBooking As Integer) As Integer
            ' Both dates and the guest name are sent as given; this method does not check that
            ' arrival precedes departure. OwnerBooking is sent as an Integer, not a Boolean.
            Dim results() As Object = Me.Invoke("AddBlackoutDates", New Object() {Username, Password, MCUserID, StaffID, PropertyID, GuestName, dteArrive, dteDepart, OwnerBooking})
            ' CType of a Nothing element to Integer yields 0, so an absent result reads as 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddBlackoutDatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal OwnerBooking As Integer)
            ' Forwards all nine values and Nothing as state.
            Me.AddBlackoutDatesAsync(Username, Password, MCUserID, StaffID, PropertyID, GuestName, dteArrive, dteDepart, OwnerBooking, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddBlackoutDatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal OwnerBooking As Integer, ByVal userState As Object)
            If (Me.AddBlackoutDatesOperationCompleted Is Nothing) Then
                Me.AddBlackoutDatesOperationCompleted = AddressOf Me.OnAddBlackoutDatesOperationCompleted
            End If
            ' Argument order must match AddBlackoutDates' signature, with dteArrive before
            ' dteDepart.
            Me.InvokeAsync("AddBlackoutDates", New Object() {Username, Password, MCUserID, StaffID, PropertyID, GuestName, dteArrive, dteDepart, OwnerBooking}, Me.AddBlackoutDatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddBlackoutDatesOperationCompleted(ByVal arg As Object)
            ' Raises AddBlackoutDatesCompleted only when a handler is attached.
            If (Not (Me.AddBlackoutDatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddBlackoutDatesCompleted(Me, New AddBlackoutDatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/TestDate", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestDate(ByVal D As Date) As String
            ' The only operation here that sends no credentials. It sends a single Date and
            ' returns whatever String the service produces from it.
            Dim results() As Object = Me.Invoke("TestDate", New Object() {D})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TestDateAsync(ByVal D As Date)
            ' Forwards the date with Nothing as state.
            Me.TestDateAsync(D, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TestDateAsync(ByVal D As Date, ByVal userState As Object)
            If (Me.TestDateOperationCompleted Is Nothing) Then
                Me.TestDateOperationCompleted = AddressOf Me.OnTestDateOperationCompleted
            End If
            ' The one-element array carries the Date under the element name taken from TestDate's
            ' parameter.
            Me.InvokeAsync("TestDate", New Object() {D}, Me.TestDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestDateOperationCompleted(ByVal arg As Object)
            ' Raises TestDateCompleted only when a handler is attached.
            If (Not (Me.TestDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestDateCompleted(Me, New TestDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/ConvertQuoteToBooking", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertQuoteToBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer) As String
            ' Takes the same five values in the same order as DeleteQuote2 below. The two differ
            ' only in which operation name, and therefore which service method, is invoked.
            Dim results() As Object = Me.Invoke("ConvertQuoteToBooking", New Object() {Username, Password, UserID, PropertyID, QuoteID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConvertQuoteToBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer)
            ' Forwards the quote arguments with Nothing as state.
            Me.ConvertQuoteToBookingAsync(Username, Password, UserID, PropertyID, QuoteID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConvertQuoteToBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer, ByVal userState As Object)
            If (Me.ConvertQuoteToBookingOperationCompleted Is Nothing) Then
                Me.ConvertQuoteToBookingOperationCompleted = AddressOf Me.OnConvertQuoteToBookingOperationCompleted
            End If
            ' The name string must stay identical to the blocking method's name, or InvokeAsync
            ' cannot find the SOAP metadata for it.
            Me.InvokeAsync("ConvertQuoteToBooking", New Object() {Username, Password, UserID, PropertyID, QuoteID}, Me.ConvertQuoteToBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertQuoteToBookingOperationCompleted(ByVal arg As Object)
            ' Raises ConvertQuoteToBookingCompleted only when a handler is attached.
            If (Not (Me.ConvertQuoteToBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConvertQuoteToBookingCompleted(Me, New ConvertQuoteToBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://rentalservice.example/DeleteQuote2", RequestNamespace:="http://rentalservice.example/", ResponseNamespace:="http://rentalservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteQuote2(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer) As String
            ' Blocks the calling thread for the full round trip. The name string must match this
            ' method's name so Invoke finds the attribute above.
            Dim results() As Object = Me.Invoke("DeleteQuote2", New Object() {Username, Password, UserID, PropertyID, QuoteID})
            ' The String reply comes from element 0 of the result array, as in the other wrapped
            ' operations.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
