' Client-side proxy members for a SOAP service's report and balance operations, each offered as a
' blocking function and as an event-based asynchronous pair. A blocking function packs its
' arguments into an object array in parameter order, passes the array to the inherited Invoke
' under the operation name, and casts the first returned element to a DataSet. An asynchronous
' pair forwards the short overload to the one taking userState, creates a per-operation completion
' delegate on first use, and starts InvokeAsync. When the call ends, the private
' On...OperationCompleted handler turns the framework's InvokeCompletedEventArgs into a typed
' argument and raises the matching Completed event. The delegate fields, events and argument types
' belong to the wider partial class, and every request carries Username and Password as ordinary
' body parameters rather than as HTTP credentials.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel

Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback handed to InvokeAsync for Report_EmptyProperties; arg is typed
        ''' Object because InvokeAsync takes a SendOrPostCallback, and it arrives on the context
        ''' captured when the call started.
        ''' </summary>
        Private Sub OnReport_EmptyPropertiesOperationCompleted(ByVal arg As Object)
            ' Report_EmptyPropertiesCompletedEvent is the hidden backing field Visual Basic
            ' generates for the Report_EmptyPropertiesCompleted event, and it is Nothing while no
            ' handler is attached, so an unobserved result is dropped without allocating event
            ' arguments.
            If (Not (Me.Report_EmptyPropertiesCompletedEvent) Is Nothing) Then
                ' InvokeAsync supplies an InvokeCompletedEventArgs here; if any other object were
                ' passed in, CType would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the deserialized return values, Error any exception from transport
                ' or a SOAP fault response, Cancelled whether CancelAsync stopped the call, and
                ' UserState the token given at start; all four pass through unchanged so a handler
                ' can match the reply to its request.
                RaiseEvent Report_EmptyPropertiesCompleted(Me, New Report_EmptyPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_OccupiedProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_OccupiedProperties(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date) As System.Data.DataSet
            ' Sends a wrapped, literal request element named Report_OccupiedProperties whose
            ' children are the four values in this exact order, and blocks until the response is
            ' read; a SOAP fault response comes back as a SoapException thrown from Invoke.
            Dim results() As Object = Me.Invoke("Report_OccupiedProperties", New Object() {Username, Password, MCUserID, StartDate})
            ' Element 0 is the operation's return value; CType yields Nothing when the response
            ' carried no DataSet and throws InvalidCastException when it carried some other type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_OccupiedPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date)
            ' Supplies Nothing as userState, so a Completed handler cannot tell overlapping calls
            ' made through this overload apart by token.
            Me.Report_OccupiedPropertiesAsync(Username, Password, MCUserID, StartDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_OccupiedPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal userState As Object)
            ' The delegate field stays Nothing until the first asynchronous call, then one
            ' instance is reused by every later call on this proxy object.
            If (Me.Report_OccupiedPropertiesOperationCompleted Is Nothing) Then
                ' Points the field at the private handler below, the only place where the untyped
                ' completion data becomes the Report_OccupiedPropertiesCompleted event.
                Me.Report_OccupiedPropertiesOperationCompleted = AddressOf Me.OnReport_OccupiedPropertiesOperationCompleted
            End If
            ' Returns at once; InvokeAsync resolves the operation name to the synchronous
            ' Report_OccupiedProperties method and maps array positions onto its parameters, so
            ' this array must keep the same order as that method's parameter list.
            Me.InvokeAsync("Report_OccupiedProperties", New Object() {Username, Password, MCUserID, StartDate}, Me.Report_OccupiedPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the Report_OccupiedProperties exchange finishes, whether it succeeded, failed
        ''' or was cancelled.
        ''' </summary>
        Private Sub OnReport_OccupiedPropertiesOperationCompleted(ByVal arg As Object)
            ' With no subscriber the reply is discarded here and no exception is raised, even when
            ' the call failed.
            If (Not (Me.Report_OccupiedPropertiesCompletedEvent) Is Nothing) Then
                ' Recovers the framework's completion data from the untyped callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the synchronization context that was current when the call started, so
                ' a caller on a UI thread receives the event on that thread.
                RaiseEvent Report_OccupiedPropertiesCompleted(Me, New Report_OccupiedPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_RefundsDue", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_RefundsDue(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Five values travel in this order; XmlSerializer writes each Date as xs:dateTime, and
            ' the DateTimeKind of StartDate and EndDate decides whether an offset or Z is written.
            ' For example, a Local value gains the machine's offset, while an Unspecified value is
            ' sent without one.
            Dim results() As Object = Me.Invoke("Report_RefundsDue", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' The returned DataSet is whatever the service serialized; Nothing comes back if the
            ' response element was empty.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_RefundsDueAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Shorthand that delegates to the userState overload with Nothing as the token.
            Me.Report_RefundsDueAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_RefundsDueAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Lazy one-time creation of the completion delegate, shared by all Report_RefundsDue
            ' asynchronous calls on this instance.
            If (Me.Report_RefundsDueOperationCompleted Is Nothing) Then
                ' Binds the callback that later raises Report_RefundsDueCompleted.
                Me.Report_RefundsDueOperationCompleted = AddressOf Me.OnReport_RefundsDueOperationCompleted
            End If
            ' StartDate precedes EndDate here exactly as in the synchronous function; because both
            ' are Date, exchanging them would compile and silently send a reversed range.
            Me.InvokeAsync("Report_RefundsDue", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_RefundsDueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for Report_RefundsDueAsync, invoked after the response is processed or the
        ''' request fails.
        ''' </summary>
        Private Sub OnReport_RefundsDueOperationCompleted(ByVal arg As Object)
            ' Skips event construction when no code listens to Report_RefundsDueCompleted.
            If (Not (Me.Report_RefundsDueCompletedEvent) Is Nothing) Then
                ' Casts the callback payload back to the framework's completion arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancellation flag and token unchanged into the typed
                ' arguments for Report_RefundsDue listeners.
                RaiseEvent Report_RefundsDueCompleted(Me, New Report_RefundsDueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerAccountBalance", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerAccountBalance(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' Unlike the report calls, this operation takes a PropertyID instead of a date range,
            ' sent as the fourth element after MCUserID.
            Dim results() As Object = Me.Invoke("GetOwnerAccountBalance", New Object() {Username, Password, MCUserID, PropertyID})
            ' The balance arrives packaged as a DataSet; this method does no reading of tables or
            ' values from it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOwnerAccountBalanceAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            ' Delegates with a Nothing token, which is acceptable only when the caller does not
            ' need to correlate concurrent balance requests.
            Me.GetOwnerAccountBalanceAsync(Username, Password, MCUserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOwnerAccountBalanceAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The field is created on first use so repeated balance requests reuse one delegate.
            If (Me.GetOwnerAccountBalanceOperationCompleted Is Nothing) Then
                ' Routes completion to OnGetOwnerAccountBalanceOperationCompleted.
                Me.GetOwnerAccountBalanceOperationCompleted = AddressOf Me.OnGetOwnerAccountBalanceOperationCompleted
            End If
            ' Positions must mirror the synchronous GetOwnerAccountBalance parameters: Username,
            ' Password, MCUserID, PropertyID; MCUserID and PropertyID are both Integer, so a swap
            ' would compile silently.
            Me.InvokeAsync("GetOwnerAccountBalance", New Object() {Username, Password, MCUserID, PropertyID}, Me.GetOwnerAccountBalanceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetOwnerAccountBalanceAsync.
        ''' </summary>
        Private Sub OnGetOwnerAccountBalanceOperationCompleted(ByVal arg As Object)
            ' Nothing here means no subscriber, so the completed call is ignored.
            If (Not (Me.GetOwnerAccountBalanceCompletedEvent) Is Nothing) Then
                ' Unwraps the untyped callback argument into the framework's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the same four completion values, letting handlers
                ' check Error and Cancelled before using the result.
                RaiseEvent GetOwnerAccountBalanceCompleted(Me, New GetOwnerAccountBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_OwnerPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_OwnerPayments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ToOwnerEscrowID As Integer, ByVal FromOwnerEscrowID As Integer) As System.Data.DataSet
            ' Seven values are sent in this order; ToOwnerEscrowID comes before FromOwnerEscrowID.
            ' Passing 5 and 9 sends To=5 and From=9, and swapping them in the array would reverse
            ' them on the wire with no compile error because both are Integer.
            Dim results() As Object = Me.Invoke("Report_OwnerPayments", New Object() {Username, Password, MCUserID, StartDate, EndDate, ToOwnerEscrowID, FromOwnerEscrowID})
            ' Only the first result element is used, since the operation has no ByRef parameters
            ' that would add further elements.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_OwnerPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ToOwnerEscrowID As Integer, ByVal FromOwnerEscrowID As Integer)
            ' Fills in Nothing for userState and otherwise passes all seven values through
            ' unchanged.
            Me.Report_OwnerPaymentsAsync(Username, Password, MCUserID, StartDate, EndDate, ToOwnerEscrowID, FromOwnerEscrowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_OwnerPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ToOwnerEscrowID As Integer, ByVal FromOwnerEscrowID As Integer, ByVal userState As Object)
            ' One delegate per proxy instance, created on the first asynchronous
            ' Report_OwnerPayments call.
            If (Me.Report_OwnerPaymentsOperationCompleted Is Nothing) Then
                ' Attaches the private handler that raises Report_OwnerPaymentsCompleted.
                Me.Report_OwnerPaymentsOperationCompleted = AddressOf Me.OnReport_OwnerPaymentsOperationCompleted
            End If
            ' The two escrow identifiers must stay in To-then-From order to match the synchronous
            ' Report_OwnerPayments parameters used for serialization.
            Me.InvokeAsync("Report_OwnerPayments", New Object() {Username, Password, MCUserID, StartDate, EndDate, ToOwnerEscrowID, FromOwnerEscrowID}, Me.Report_OwnerPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback run by the protocol base when the Report_OwnerPayments exchange ends.
        ''' </summary>
        Private Sub OnReport_OwnerPaymentsOperationCompleted(ByVal arg As Object)
            ' Returns without work when nothing is subscribed to Report_OwnerPaymentsCompleted.
            If (Not (Me.Report_OwnerPaymentsCompletedEvent) Is Nothing) Then
                ' Converts the callback argument back to the framework's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion values unchanged into the typed Report_OwnerPayments event
                ' arguments.
                RaiseEvent Report_OwnerPaymentsCompleted(Me, New Report_OwnerPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_Departures", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Departures(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Same five-value shape as Report_RefundsDue: credentials, MCUserID, then the start
            ' and end dates.
            Dim results() As Object = Me.Invoke("Report_Departures", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' Casts the single return value; a response without a DataSet yields Nothing rather
            ' than an exception.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_DeparturesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Forwards with a Nothing token.
            Me.Report_DeparturesAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_DeparturesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' The completion delegate is built once and kept in the field for later
            ' Report_Departures calls.
            If (Me.Report_DeparturesOperationCompleted Is Nothing) Then
                ' Links completion to OnReport_DeparturesOperationCompleted.
                Me.Report_DeparturesOperationCompleted = AddressOf Me.OnReport_DeparturesOperationCompleted
            End If
            ' The operation name string must match the synchronous method name, since InvokeAsync
            ' looks up that method's SOAP metadata by name.
            Me.InvokeAsync("Report_Departures", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_DeparturesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler invoked after a Report_Departures asynchronous call completes.
        ''' </summary>
        Private Sub OnReport_DeparturesOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no listener is attached.
            If (Not (Me.Report_DeparturesCompletedEvent) Is Nothing) Then
                ' Reinterprets the untyped callback argument as completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Report_DeparturesCompleted on the context captured at start with the
                ' unchanged results, error, cancellation flag and token.
                RaiseEvent Report_DeparturesCompleted(Me, New Report_DeparturesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_DeparturesAndCleans", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_DeparturesAndCleans(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer) As System.Data.DataSet
            ' Six values: the date range followed by CleanerID as the sixth element, which is the
            ' same parameter shape Report_CleaningReport2 uses under a different operation name.
            Dim results() As Object = Me.Invoke("Report_DeparturesAndCleans", New Object() {Username, Password, MCUserID, StartDate, EndDate, CleanerID})
            ' Returns the first response element as a DataSet, or Nothing if the service sent
            ' none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_DeparturesAndCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer)
            ' Delegates with a Nothing userState.
            Me.Report_DeparturesAndCleansAsync(Username, Password, MCUserID, StartDate, EndDate, CleanerID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_DeparturesAndCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer, ByVal userState As Object)
            ' Creates the completion delegate only on the first asynchronous call of this
            ' operation.
            If (Me.Report_DeparturesAndCleansOperationCompleted Is Nothing) Then
                ' Assigns the handler that raises Report_DeparturesAndCleansCompleted.
                Me.Report_DeparturesAndCleansOperationCompleted = AddressOf Me.OnReport_DeparturesAndCleansOperationCompleted
            End If
            ' CleanerID stays last, matching the synchronous signature that drives serialization.
            Me.InvokeAsync("Report_DeparturesAndCleans", New Object() {Username, Password, MCUserID, StartDate, EndDate, CleanerID}, Me.Report_DeparturesAndCleansOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Report_DeparturesAndCleansAsync.
        ''' </summary>
        Private Sub OnReport_DeparturesAndCleansOperationCompleted(ByVal arg As Object)
            ' No subscriber means the finished call produces no event.
            If (Not (Me.Report_DeparturesAndCleansCompletedEvent) Is Nothing) Then
                ' Retrieves the framework's completion data from the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the four completion values into the typed event arguments for
                ' Report_DeparturesAndCleans listeners.
                RaiseEvent Report_DeparturesAndCleansCompleted(Me, New Report_DeparturesAndCleansCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_CommissionsReport", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_CommissionsReport(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal DateRangeRule As eCommissionsReport_DateRule, ByVal OnlyReportIfFullPaymentReceivedFromAgent As Boolean) As System.Data.DataSet
            ' DateRangeRule is an eCommissionsReport_DateRule value that XmlSerializer writes by
            ' its member name, not its number, and the Boolean is written as true or false.
            ' Renaming an enum member therefore changes what goes on the wire.
            Dim results() As Object = Me.Invoke("Report_CommissionsReport", New Object() {Username, Password, MCUserID, StartDate, EndDate, DateRangeRule, OnlyReportIfFullPaymentReceivedFromAgent})
            ' Casts the first result to DataSet; an InvalidCastException here means the response
            ' held another type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_CommissionsReportAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal DateRangeRule As eCommissionsReport_DateRule, ByVal OnlyReportIfFullPaymentReceivedFromAgent As Boolean)
            ' Passes all seven values plus Nothing as the token.
            Me.Report_CommissionsReportAsync(Username, Password, MCUserID, StartDate, EndDate, DateRangeRule, OnlyReportIfFullPaymentReceivedFromAgent, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_CommissionsReportAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal DateRangeRule As eCommissionsReport_DateRule, ByVal OnlyReportIfFullPaymentReceivedFromAgent As Boolean, ByVal userState As Object)
            ' Delegate created once per proxy instance and reused for later commissions requests.
            If (Me.Report_CommissionsReportOperationCompleted Is Nothing) Then
                ' Binds OnReport_CommissionsReportOperationCompleted as the completion target.
                Me.Report_CommissionsReportOperationCompleted = AddressOf Me.OnReport_CommissionsReportOperationCompleted
            End If
            ' The enum and Boolean take the sixth and seventh positions, mirroring the synchronous
            ' Report_CommissionsReport parameter order.
            Me.InvokeAsync("Report_CommissionsReport", New Object() {Username, Password, MCUserID, StartDate, EndDate, DateRangeRule, OnlyReportIfFullPaymentReceivedFromAgent}, Me.Report_CommissionsReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous Report_CommissionsReport request finishes or fails.
        ''' </summary>
        Private Sub OnReport_CommissionsReportOperationCompleted(ByVal arg As Object)
            ' Returns early when Report_CommissionsReportCompleted has no handlers.
            If (Not (Me.Report_CommissionsReportCompletedEvent) Is Nothing) Then
                ' Casts the callback argument to the framework's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with results, error, cancellation state and userState
                ' unchanged.
                RaiseEvent Report_CommissionsReportCompleted(Me, New Report_CommissionsReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_CleaningReport2", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_CleaningReport2(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer) As System.Data.DataSet
            ' Identical argument layout to Report_DeparturesAndCleans; only the operation name,
            ' and therefore the SOAPAction and request element, differ.
            Dim results() As Object = Me.Invoke("Report_CleaningReport2", New Object() {Username, Password, MCUserID, StartDate, EndDate, CleanerID})
            ' Takes the single return value as a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_CleaningReport2Async(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer)
            ' Forwards with Nothing as userState.
            Me.Report_CleaningReport2Async(Username, Password, MCUserID, StartDate, EndDate, CleanerID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_CleaningReport2Async(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CleanerID As Integer, ByVal userState As Object)
            ' Lazily creates the completion delegate shared by all Report_CleaningReport2
            ' asynchronous calls on this instance.
            If (Me.Report_CleaningReport2OperationCompleted Is Nothing) Then
                ' Connects completion to the private handler below.
                Me.Report_CleaningReport2OperationCompleted = AddressOf Me.OnReport_CleaningReport2OperationCompleted
            End If
            ' Uses the Report_CleaningReport2 name so the request is built from that method's
            ' attribute, not from the look-alike departures-and-cleans operation.
            Me.InvokeAsync("Report_CleaningReport2", New Object() {Username, Password, MCUserID, StartDate, EndDate, CleanerID}, Me.Report_CleaningReport2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Report_CleaningReport2Async.
        ''' </summary>
        Private Sub OnReport_CleaningReport2OperationCompleted(ByVal arg As Object)
            ' Ignores the completed call when nothing has subscribed.
            If (Not (Me.Report_CleaningReport2CompletedEvent) Is Nothing) Then
                ' Unwraps the untyped argument into completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the unchanged completion values to Report_CleaningReport2Completed
                ' listeners.
                RaiseEvent Report_CleaningReport2Completed(Me, New Report_CleaningReport2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_ExpectedArrivals", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_ExpectedArrivals(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Five-value date-range request; an EndDate earlier than StartDate is sent as given,
            ' with no check before sending.
            Dim results() As Object = Me.Invoke("Report_ExpectedArrivals", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' Returns the service's DataSet, or Nothing if the response contained none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_ExpectedArrivalsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Delegates to the token-taking overload with Nothing.
            Me.Report_ExpectedArrivalsAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_ExpectedArrivalsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Delegate created on first asynchronous use and kept for later
            ' Report_ExpectedArrivals calls.
            If (Me.Report_ExpectedArrivalsOperationCompleted Is Nothing) Then
                ' Sets the callback that raises Report_ExpectedArrivalsCompleted.
                Me.Report_ExpectedArrivalsOperationCompleted = AddressOf Me.OnReport_ExpectedArrivalsOperationCompleted
            End If
            ' Argument order mirrors Report_ExpectedArrivals exactly, since InvokeAsync serializes
            ' by position against that method.
            Me.InvokeAsync("Report_ExpectedArrivals", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_ExpectedArrivalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback run when an expected-arrivals request completes.
        ''' </summary>
        Private Sub OnReport_ExpectedArrivalsOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.Report_ExpectedArrivalsCompletedEvent) Is Nothing) Then
                ' Casts the payload back to the framework's completion arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event carrying the unchanged results, error, cancellation flag
                ' and token.
                RaiseEvent Report_ExpectedArrivalsCompleted(Me, New Report_ExpectedArrivalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_ArrivalsProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_ArrivalsProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Same five-value date-range request as Report_ExpectedArrivals, sent under the
            ' Report_ArrivalsProperty operation name.
            Dim results() As Object = Me.Invoke("Report_ArrivalsProperty", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' Casts the first result element to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_ArrivalsPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Forwards with a Nothing token.
            Me.Report_ArrivalsPropertyAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_ArrivalsPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' The completion delegate is instantiated once and reused.
            If (Me.Report_ArrivalsPropertyOperationCompleted Is Nothing) Then
                ' Assigns OnReport_ArrivalsPropertyOperationCompleted as the completion target.
                Me.Report_ArrivalsPropertyOperationCompleted = AddressOf Me.OnReport_ArrivalsPropertyOperationCompleted
            End If
            ' Starts the request without blocking; the outcome is reported only through
            ' Report_ArrivalsPropertyCompleted.
            Me.InvokeAsync("Report_ArrivalsProperty", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_ArrivalsPropertyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler invoked after a Report_ArrivalsProperty asynchronous call ends.
        ''' </summary>
        Private Sub OnReport_ArrivalsPropertyOperationCompleted(ByVal arg As Object)
            ' With no subscriber, results and errors are both discarded silently.
            If (Not (Me.Report_ArrivalsPropertyCompletedEvent) Is Nothing) Then
                ' Recovers the completion data from the untyped callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancellation and token into the typed event arguments.
                RaiseEvent Report_ArrivalsPropertyCompleted(Me, New Report_ArrivalsPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_AgentBookingSummary", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_AgentBookingSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Five values in credential, MCUserID, StartDate, EndDate order.
            Dim results() As Object = Me.Invoke("Report_AgentBookingSummary", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' Returns the first response element as a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_AgentBookingSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Supplies Nothing as userState.
            Me.Report_AgentBookingSummaryAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_AgentBookingSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Creates the delegate only when the field is still empty, so one instance serves
            ' every later call.
            If (Me.Report_AgentBookingSummaryOperationCompleted Is Nothing) Then
                ' Binds the handler that raises Report_AgentBookingSummaryCompleted.
                Me.Report_AgentBookingSummaryOperationCompleted = AddressOf Me.OnReport_AgentBookingSummaryOperationCompleted
            End If
            ' Array order must match the synchronous Report_AgentBookingSummary parameters used
            ' for serialization.
            Me.InvokeAsync("Report_AgentBookingSummary", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_AgentBookingSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Report_AgentBookingSummaryAsync.
        ''' </summary>
        Private Sub OnReport_AgentBookingSummaryOperationCompleted(ByVal arg As Object)
            ' Avoids building event arguments when nobody listens.
            If (Not (Me.Report_AgentBookingSummaryCompletedEvent) Is Nothing) Then
                ' Casts the callback argument to the framework's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event on the captured context with the completion values
                ' unchanged.
                RaiseEvent Report_AgentBookingSummaryCompleted(Me, New Report_AgentBookingSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_OccupancyReport", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_OccupancyReport(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PropertyID As Integer) As System.Data.DataSet
            ' Six values: the date range followed by PropertyID as the sixth element, so the
            ' property filter sits after the dates here, unlike GetOwnerAccountBalance where it
            ' directly follows MCUserID.
            Dim results() As Object = Me.Invoke("Report_OccupancyReport", New Object() {Username, Password, MCUserID, StartDate, EndDate, PropertyID})
            ' Casts the sole return value to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_OccupancyReportAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PropertyID As Integer)
            ' Delegates with a Nothing token.
            Me.Report_OccupancyReportAsync(Username, Password, MCUserID, StartDate, EndDate, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_OccupancyReportAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The first asynchronous occupancy request creates the completion delegate, and later
            ' ones reuse it.
            If (Me.Report_OccupancyReportOperationCompleted Is Nothing) Then
                ' Points completion at OnReport_OccupancyReportOperationCompleted, which turns the
                ' callback into the Report_OccupancyReportCompleted event.
                Me.Report_OccupancyReportOperationCompleted = AddressOf Me.OnReport_OccupancyReportOperationCompleted
            End If
            ' PropertyID stays in the sixth position to match the synchronous
            ' Report_OccupancyReport signature that governs serialization.
            Me.InvokeAsync("Report_OccupancyReport", New Object() {Username, Password, MCUserID, StartDate, EndDate, PropertyID}, Me.Report_OccupancyReportOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
