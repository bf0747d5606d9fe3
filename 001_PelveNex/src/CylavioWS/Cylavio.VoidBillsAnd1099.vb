' Calls operations of a SOAP web service over HTTP. Each operation has a blocking function and a
' pair of asynchronous overloads, covering notification marking, property and booking lookups,
' bill voiding and void details, owner payment reports, bill creation from owner checks, yearly
' report data and override amounts, owner settings, and guest payment export. Every operation
' sends Username, Password and UserID as its first three arguments, so the client keeps no login
' state between calls. The blocking form goes through SoapHttpClientProtocol.Invoke and returns
' the first element of the result array. The asynchronous form goes through InvokeAsync with a
' cached completion delegate, whose handler wraps the outcome in per-operation event args and
' raises a matching Completed event.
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
        ''' The attribute binds this method to the service. Its first argument becomes the
        ''' SOAPAction header. Literal use with Wrapped style puts the arguments inside one element
        ''' named after the operation in the request namespace, with one child element per parameter
        ''' named after that parameter, and the reply is read from the response namespace. Changing
        ''' any of these values, the method name, or a parameter name produces requests the server
        ''' no longer matches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MarkNotificationMessageAsRead", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function MarkNotificationMessageAsRead(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' equal the method name exactly. The array elements are serialized in order against
            ' the parameter list, so their order must match it. A server fault comes back as a
            ' SoapException thrown from this line, and a transport failure as a WebException;
            ' nothing here catches either.
            Dim results() As Object = Me.Invoke("MarkNotificationMessageAsRead", New Object() {Username, Password, UserID, NotificationRowID})
            ' Element 0 of the result array is the operation's return value; any out parameters
            ' would follow it. An absent or nil return element comes back as Nothing, not as an
            ' empty string, so callers comparing the reply should allow for that.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes Nothing as the user state. Completions of several concurrent calls made through
        ''' this overload therefore cannot be told apart by UserState in the event handler.
        ''' </summary>
        Public Overloads Sub MarkNotificationMessageAsReadAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer)
            Me.MarkNotificationMessageAsReadAsync(Username, Password, UserID, NotificationRowID, Nothing)
        End Sub

        ''' <summary>
        ''' The completion delegate is created on first use and kept in a field, so later calls
        ''' reuse one delegate. InvokeAsync returns at once and the request runs in the background.
        ''' The delegate is posted back through the synchronization context captured at the call,
        ''' which for a UI caller means the UI thread.
        ''' </summary>
        Public Overloads Sub MarkNotificationMessageAsReadAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer, ByVal userState As Object)
            If (Me.MarkNotificationMessageAsReadOperationCompleted Is Nothing) Then
                Me.MarkNotificationMessageAsReadOperationCompleted = AddressOf Me.OnMarkNotificationMessageAsReadOperationCompleted
            End If
            ' InvokeAsync reads the SOAP attribute of the blocking MarkNotificationMessageAsRead
            ' method by this name. That is why the async overloads carry no attribute of their
            ' own, and why this array must follow that method's parameter order. userState travels
            ' unchanged to the completion event.
            Me.InvokeAsync("MarkNotificationMessageAsRead", New Object() {Username, Password, UserID, NotificationRowID}, Me.MarkNotificationMessageAsReadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The Object parameter is required by the SendOrPostCallback delegate that InvokeAsync
        ''' takes. At run time the base class passes an InvokeCompletedEventArgs, which the cast
        ''' below relies on.
        ''' </summary>
        Private Sub OnMarkNotificationMessageAsReadOperationCompleted(ByVal arg As Object)
            ' MarkNotificationMessageAsReadCompletedEvent is the hidden backing field that VB
            ' generates for the event. When no handler is attached, the outcome, including any
            ' error, is dropped without notice.
            If (Not (Me.MarkNotificationMessageAsReadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, cancel flag and user state are copied into the typed
                ' args. Handlers need to check Error and Cancelled before using the results,
                ' because a failed call reaches them through the event rather than as a thrown
                ' exception.
                RaiseEvent MarkNotificationMessageAsReadCompleted(Me, New MarkNotificationMessageAsReadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a DataSet deserialized from the response, with its schema written inline. The
        ''' tables and columns therefore come entirely from the server, and this client declares
        ''' none of them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Only the credentials and UserID are sent, so this operation has no filter argument.
            Dim results() As Object = Me.Invoke("GetPropertyList", New Object() {Username, Password, UserID})
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing user state to the overload below.
        ''' </summary>
        Public Overloads Sub GetPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetPropertyListAsync(Username, Password, UserID, Nothing)
        End Sub

        ''' <summary>
        ''' Follows the same lazy-delegate pattern as the other operations. Each operation owns its
        ''' own delegate field and event, so completions of different operations never reach each
        ''' other's handlers.
        ''' </summary>
        Public Overloads Sub GetPropertyListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetPropertyListOperationCompleted Is Nothing) Then
                Me.GetPropertyListOperationCompleted = AddressOf Me.OnGetPropertyListOperationCompleted
            End If
            Me.InvokeAsync("GetPropertyList", New Object() {Username, Password, UserID}, Me.GetPropertyListOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises GetPropertyListCompleted only when a handler is attached; otherwise the returned
        ''' DataSet or error is discarded.
        ''' </summary>
        Private Sub OnGetPropertyListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyListCompleted(Me, New GetPropertyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' DateFrom and DateTo are sent as strings, not Date values, so their format is whatever
        ''' the caller passes and no date parsing happens on this side. PropertyID and BookingID are
        ''' plain Integers with no way to pass Nothing, so some number is always sent for each.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingFinderBookingsList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetBookingFinderBookingsList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateFrom As String, ByVal DateTo As String, ByVal GuestName As String, ByVal PropertyID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' GuestName and the two date strings are all String, so swapping their positions in
            ' this array would still compile. The values would then be sent under the wrong
            ' element names.
            Dim results() As Object = Me.Invoke("GetBookingFinderBookingsList", New Object() {Username, Password, UserID, DateFrom, DateTo, GuestName, PropertyID, BookingID})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetBookingFinderBookingsListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateFrom As String, ByVal DateTo As String, ByVal GuestName As String, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Forwards with a Nothing user state to the nine-argument overload.
            Me.GetBookingFinderBookingsListAsync(Username, Password, UserID, DateFrom, DateTo, GuestName, PropertyID, BookingID, Nothing)
        End Sub

        Public Overloads Sub GetBookingFinderBookingsListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateFrom As String, ByVal DateTo As String, ByVal GuestName As String, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetBookingFinderBookingsListOperationCompleted Is Nothing) Then
                Me.GetBookingFinderBookingsListOperationCompleted = AddressOf Me.OnGetBookingFinderBookingsListOperationCompleted
            End If
            ' The array must mirror the one in GetBookingFinderBookingsList, because InvokeAsync
            ' serializes it against that method's metadata.
            Me.InvokeAsync("GetBookingFinderBookingsList", New Object() {Username, Password, UserID, DateFrom, DateTo, GuestName, PropertyID, BookingID}, Me.GetBookingFinderBookingsListOperationCompleted, userState)
        End Sub

        Private Sub OnGetBookingFinderBookingsListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBookingFinderBookingsListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event only when a subscriber exists, keeping
                ' Results, Error and Cancelled together for the handler.
                RaiseEvent GetBookingFinderBookingsListCompleted(Me, New GetBookingFinderBookingsListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends a whole DataSet as an argument, so the serializer writes its schema and data into
        ''' the request. The caller must build it with the table and column names the service reads.
        ''' The String returned is the server's reply text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/VoidBills", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function VoidBills(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet is serialized as it stands when Invoke runs. Later changes to it do not
            ' reach the server, and nothing the server does comes back into it, because only a
            ' string is returned.
            Dim results() As Object = Me.Invoke("VoidBills", New Object() {Username, Password, UserID, ds})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub VoidBillsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.VoidBillsAsync(Username, Password, UserID, ds, Nothing)
        End Sub

        Public Overloads Sub VoidBillsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.VoidBillsOperationCompleted Is Nothing) Then
                Me.VoidBillsOperationCompleted = AddressOf Me.OnVoidBillsOperationCompleted
            End If
            ' The request body may be written after this call returns. Leave ds unchanged until
            ' VoidBillsCompleted fires, or a later edit could be what gets sent.
            Me.InvokeAsync("VoidBills", New Object() {Username, Password, UserID, ds}, Me.VoidBillsOperationCompleted, userState)
        End Sub

        Private Sub OnVoidBillsOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoidBillsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Same guard as the other handlers: without a VoidBillsCompleted subscriber, a
                ' failed void is never reported.
                RaiseEvent VoidBillsCompleted(Me, New VoidBillsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' BillPaidDate is a Date and is serialized as xs:dateTime. Its Kind decides whether a
        ''' time-zone offset is written, so a Local, Utc or Unspecified value can reach the server
        ''' differently. CheckNumber stays a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetVoidBillDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetVoidBillDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal InvoiceRowID As Integer, ByVal CheckNumber As String, ByVal BillPaidDate As Date) As System.Data.DataSet
            ' The argument order matches the six parameters. InvoiceRowID is an Integer while
            ' CheckNumber is a String, so a mix-up between these two fails at compile time rather
            ' than on the wire.
            Dim results() As Object = Me.Invoke("GetVoidBillDetails", New Object() {Username, Password, UserID, InvoiceRowID, CheckNumber, BillPaidDate})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetVoidBillDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal InvoiceRowID As Integer, ByVal CheckNumber As String, ByVal BillPaidDate As Date)
            Me.GetVoidBillDetailsAsync(Username, Password, UserID, InvoiceRowID, CheckNumber, BillPaidDate, Nothing)
        End Sub

        Public Overloads Sub GetVoidBillDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal InvoiceRowID As Integer, ByVal CheckNumber As String, ByVal BillPaidDate As Date, ByVal userState As Object)
            If (Me.GetVoidBillDetailsOperationCompleted Is Nothing) Then
                Me.GetVoidBillDetailsOperationCompleted = AddressOf Me.OnGetVoidBillDetailsOperationCompleted
            End If
            ' Mirrors the blocking GetVoidBillDetails array, including the Date argument, which is
            ' boxed into the Object array unchanged.
            Me.InvokeAsync("GetVoidBillDetails", New Object() {Username, Password, UserID, InvoiceRowID, CheckNumber, BillPaidDate}, Me.GetVoidBillDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetVoidBillDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVoidBillDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVoidBillDetailsCompleted(Me, New GetVoidBillDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike the others, this operation returns sBillPaymentVoidDetails rather than a DataSet
        ''' or String. The XmlSerializer fills that type from the response element using the type's
        ''' own member layout.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBillPaymentVoidDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetBillPaymentVoidDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal InvoiceRowID As Integer) As sBillPaymentVoidDetails
            Dim results() As Object = Me.Invoke("GetBillPaymentVoidDetails", New Object() {Username, Password, UserID, InvoiceRowID})
            ' The cast succeeds only because the serializer was built from this method's return
            ' type. Changing the return type here without changing the service's reply breaks
            ' deserialization.
            Return CType(results(0), sBillPaymentVoidDetails)
        End Function

        Public Overloads Sub GetBillPaymentVoidDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal InvoiceRowID As Integer)
            Me.GetBillPaymentVoidDetailsAsync(Username, Password, UserID, InvoiceRowID, Nothing)
        End Sub

        Public Overloads Sub GetBillPaymentVoidDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal InvoiceRowID As Integer, ByVal userState As Object)
            If (Me.GetBillPaymentVoidDetailsOperationCompleted Is Nothing) Then
                Me.GetBillPaymentVoidDetailsOperationCompleted = AddressOf Me.OnGetBillPaymentVoidDetailsOperationCompleted
            End If
            Me.InvokeAsync("GetBillPaymentVoidDetails", New Object() {Username, Password, UserID, InvoiceRowID}, Me.GetBillPaymentVoidDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetBillPaymentVoidDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBillPaymentVoidDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in GetBillPaymentVoidDetailsCompletedEventArgs so handlers
                ' receive the typed reply through the event.
                RaiseEvent GetBillPaymentVoidDetailsCompleted(Me, New GetBillPaymentVoidDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' DefaultBalance is typed as the eBalanceToGet enumeration. The XmlSerializer writes enum
        ''' values as member names, so passing a cast integer with no matching member makes
        ''' serialization fail with an exception before anything is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPaymentsDueToOwnerReport", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPaymentsDueToOwnerReport(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DefaultBalance As eBalanceToGet) As System.Data.DataSet
            ' The enum value is boxed into the Object array like the other arguments and
            ' serialized against this method's parameter type.
            Dim results() As Object = Me.Invoke("GetPaymentsDueToOwnerReport", New Object() {Username, Password, UserID, DefaultBalance})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetPaymentsDueToOwnerReportAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DefaultBalance As eBalanceToGet)
            Me.GetPaymentsDueToOwnerReportAsync(Username, Password, UserID, DefaultBalance, Nothing)
        End Sub

        Public Overloads Sub GetPaymentsDueToOwnerReportAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DefaultBalance As eBalanceToGet, ByVal userState As Object)
            If (Me.GetPaymentsDueToOwnerReportOperationCompleted Is Nothing) Then
                Me.GetPaymentsDueToOwnerReportOperationCompleted = AddressOf Me.OnGetPaymentsDueToOwnerReportOperationCompleted
            End If
            ' Mirrors the blocking call's argument list; the enum is boxed and written the same
            ' way when the request body is produced.
            Me.InvokeAsync("GetPaymentsDueToOwnerReport", New Object() {Username, Password, UserID, DefaultBalance}, Me.GetPaymentsDueToOwnerReportOperationCompleted, userState)
        End Sub

        Private Sub OnGetPaymentsDueToOwnerReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPaymentsDueToOwnerReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPaymentsDueToOwnerReportCompleted(Me, New GetPaymentsDueToOwnerReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends two user ids: UserID alongside the credentials, and StaffUserID as a separate
        ''' argument, plus a DataSet of rows. Apart from exceptions, the returned string is the only
        ''' feedback, so a caller must read it to learn the outcome.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CreateBillsFromOwnerChecksAndDeductFromOwnerAccount", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CreateBillsFromOwnerChecksAndDeductFromOwnerAccount(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffUserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' UserID and StaffUserID are both Integers, so swapping them compiles and silently
            ' sends each under the other's element name.
            Dim results() As Object = Me.Invoke("CreateBillsFromOwnerChecksAndDeductFromOwnerAccount", New Object() {Username, Password, UserID, StaffUserID, ds})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub CreateBillsFromOwnerChecksAndDeductFromOwnerAccountAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffUserID As Integer, ByVal ds As System.Data.DataSet)
            Me.CreateBillsFromOwnerChecksAndDeductFromOwnerAccountAsync(Username, Password, UserID, StaffUserID, ds, Nothing)
        End Sub

        Public Overloads Sub CreateBillsFromOwnerChecksAndDeductFromOwnerAccountAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffUserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateBillsFromOwnerChecksAndDeductFromOwnerAccountOperationCompleted Is Nothing) Then
                Me.CreateBillsFromOwnerChecksAndDeductFromOwnerAccountOperationCompleted = AddressOf Me.OnCreateBillsFromOwnerChecksAndDeductFromOwnerAccountOperationCompleted
            End If
            ' As with VoidBillsAsync, ds may be serialized after this call returns, so it must not
            ' be edited before the completion event.
            Me.InvokeAsync("CreateBillsFromOwnerChecksAndDeductFromOwnerAccount", New Object() {Username, Password, UserID, StaffUserID, ds}, Me.CreateBillsFromOwnerChecksAndDeductFromOwnerAccountOperationCompleted, userState)
        End Sub

        Private Sub OnCreateBillsFromOwnerChecksAndDeductFromOwnerAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateBillsFromOwnerChecksAndDeductFromOwnerAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateBillsFromOwnerChecksAndDeductFromOwnerAccountCompleted(Me, New CreateBillsFromOwnerChecksAndDeductFromOwnerAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' ReportYear and RentalPaymentCategory are plain Integers that this client sends without
        ''' checking their range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Get1099And1042Report", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Get1099And1042Report(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ReportYear As Integer, ByVal RentalPaymentCategory As Integer) As System.Data.DataSet
            ' The reply DataSet is built from whatever schema the server includes in the response;
            ' an empty result still comes back as a DataSet object unless the server returns nil.
            Dim results() As Object = Me.Invoke("Get1099And1042Report", New Object() {Username, Password, UserID, ReportYear, RentalPaymentCategory})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub Get1099And1042ReportAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ReportYear As Integer, ByVal RentalPaymentCategory As Integer)
            Me.Get1099And1042ReportAsync(Username, Password, UserID, ReportYear, RentalPaymentCategory, Nothing)
        End Sub

        Public Overloads Sub Get1099And1042ReportAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ReportYear As Integer, ByVal RentalPaymentCategory As Integer, ByVal userState As Object)
            If (Me.Get1099And1042ReportOperationCompleted Is Nothing) Then
                Me.Get1099And1042ReportOperationCompleted = AddressOf Me.OnGet1099And1042ReportOperationCompleted
            End If
            ' Mirrors the five-element array of Get1099And1042Report so InvokeAsync can match it
            ' to that method's parameters.
            Me.InvokeAsync("Get1099And1042Report", New Object() {Username, Password, UserID, ReportYear, RentalPaymentCategory}, Me.Get1099And1042ReportOperationCompleted, userState)
        End Sub

        Private Sub OnGet1099And1042ReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.Get1099And1042ReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get1099And1042ReportCompleted(Me, New Get1099And1042ReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameter names are the request's element names here, so ds1099 must keep that exact
        ''' name even though the other DataSet operations use ds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Save1099And1042OverrideAmounts", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Save1099And1042OverrideAmounts(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds1099 As System.Data.DataSet) As String
            ' The DataSet is written with its schema and data; only the server's string reply
            ' comes back.
            Dim results() As Object = Me.Invoke("Save1099And1042OverrideAmounts", New Object() {Username, Password, UserID, ds1099})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub Save1099And1042OverrideAmountsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds1099 As System.Data.DataSet)
            Me.Save1099And1042OverrideAmountsAsync(Username, Password, UserID, ds1099, Nothing)
        End Sub

        Public Overloads Sub Save1099And1042OverrideAmountsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds1099 As System.Data.DataSet, ByVal userState As Object)
            If (Me.Save1099And1042OverrideAmountsOperationCompleted Is Nothing) Then
                Me.Save1099And1042OverrideAmountsOperationCompleted = AddressOf Me.OnSave1099And1042OverrideAmountsOperationCompleted
            End If
            ' The request body may be produced after this method returns, so ds1099 should stay
            ' unchanged until Save1099And1042OverrideAmountsCompleted fires.
            Me.InvokeAsync("Save1099And1042OverrideAmounts", New Object() {Username, Password, UserID, ds1099}, Me.Save1099And1042OverrideAmountsOperationCompleted, userState)
        End Sub

        Private Sub OnSave1099And1042OverrideAmountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Save1099And1042OverrideAmountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Save1099And1042OverrideAmountsCompleted(Me, New Save1099And1042OverrideAmountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns the settings as a DataSet; SaveOwner1099Settings below sends a DataSet back
        ''' under the same credentials and UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwner1099Settings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOwner1099Settings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Three-argument request like GetPropertyList, with no filter beyond UserID.
            Dim results() As Object = Me.Invoke("GetOwner1099Settings", New Object() {Username, Password, UserID})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetOwner1099SettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetOwner1099SettingsAsync(Username, Password, UserID, Nothing)
        End Sub

        Public Overloads Sub GetOwner1099SettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetOwner1099SettingsOperationCompleted Is Nothing) Then
                Me.GetOwner1099SettingsOperationCompleted = AddressOf Me.OnGetOwner1099SettingsOperationCompleted
            End If
            Me.InvokeAsync("GetOwner1099Settings", New Object() {Username, Password, UserID}, Me.GetOwner1099SettingsOperationCompleted, userState)
        End Sub

        Private Sub OnGetOwner1099SettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOwner1099SettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwner1099SettingsCompleted(Me, New GetOwner1099SettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveOwner1099Settings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveOwner1099Settings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Returns the server's reply string. A DataSet passed here travels with its own
            ' schema, so column names must match what the service expects.
            Dim results() As Object = Me.Invoke("SaveOwner1099Settings", New Object() {Username, Password, UserID, ds})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub SaveOwner1099SettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveOwner1099SettingsAsync(Username, Password, UserID, ds, Nothing)
        End Sub

        Public Overloads Sub SaveOwner1099SettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveOwner1099SettingsOperationCompleted Is Nothing) Then
                Me.SaveOwner1099SettingsOperationCompleted = AddressOf Me.OnSaveOwner1099SettingsOperationCompleted
            End If
            ' Mirrors the blocking SaveOwner1099Settings array; the DataSet reference is captured
            ' now but may be serialized later.
            Me.InvokeAsync("SaveOwner1099Settings", New Object() {Username, Password, UserID, ds}, Me.SaveOwner1099SettingsOperationCompleted, userState)
        End Sub

        Private Sub OnSaveOwner1099SettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveOwner1099SettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SaveOwner1099SettingsCompleted only when subscribed, carrying the reply
                ' string, error and user state together.
                RaiseEvent SaveOwner1099SettingsCompleted(Me, New SaveOwner1099SettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GP is an Integer array, serialized as one element holding one child per entry in array
        ''' order. BatchID and the final string argument are sent alongside it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Export_GuestPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Export_GuestPayments(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BatchID As Integer, ByVal GP() As Integer, ByVal QuickBooksRef As String) As String
            ' The array reference goes into the request as is. Its contents at the moment Invoke
            ' serializes it are what the server receives.
            Dim results() As Object = Me.Invoke("Export_GuestPayments", New Object() {Username, Password, UserID, BatchID, GP, QuickBooksRef})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing user state to the seven-argument overload that takes a user
        ''' state.
        ''' </summary>
        Public Overloads Sub Export_GuestPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BatchID As Integer, ByVal GP() As Integer, ByVal QuickBooksRef As String)
            ' Passes the same GP array reference through, so it should not be modified until the
            ' asynchronous call completes.
            Me.Export_GuestPaymentsAsync(Username, Password, UserID, BatchID, GP, QuickBooksRef, Nothing)
        End Sub

    End Class

End Namespace
