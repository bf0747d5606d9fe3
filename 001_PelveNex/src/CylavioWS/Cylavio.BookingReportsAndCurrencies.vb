' Adds report and currency-conversion operations to the Cylavio SOAP client proxy. Each operation
' comes three ways: a blocking function, a pair of Async overloads, and a private completion
' handler. The blocking function passes its arguments to the inherited Invoke, which sends them as
' a wrapped literal SOAP request and returns the response values as an object array; the first
' element is cast to the declared return type. The Async overloads go through the longest
' overload, which creates one completion delegate per operation on first use and hands it to
' InvokeAsync with the caller's userState. When a call ends, the base class calls that handler,
' which repackages the outcome and raises the operation's Completed event.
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
        ''' Runs when an asynchronous Report_FullPaymentDetails call finishes, whether it succeeded,
        ''' failed or was cancelled. The compiler-generated backing field of the event is Nothing
        ''' while no handler is attached, so in that case the outcome is dropped silently, including
        ''' any error.
        ''' </summary>
        Private Sub OnReport_FullPaymentDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_FullPaymentDetailsCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs boxed as Object,
                ' so the cast recovers Results, Error, Cancelled and UserState; Results carries
                ' the response values with the return value at index 0.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed on unchanged, so a handler can tell a
                ' failed or cancelled call from a good one and match it to the userState given
                ' when the call started.
                RaiseEvent Report_FullPaymentDetailsCompleted(Me, New Report_FullPaymentDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_ArrivalReport2", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_ArrivalReport2(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Invoke finds the method named by this string on the class to read its SOAP
            ' attribute, so the string must equal the function name. The array is serialized in
            ' signature order, so adding, removing or reordering an element breaks the request.
            ' The call blocks until the reply arrives and raises a SoapException if the service
            ' returns a fault.
            Dim results() As Object = Me.Invoke("Report_ArrivalReport2", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' Index 0 holds the return value. With Option Strict off this is a runtime conversion:
            ' if the reply carries no DataSet element, the result is Nothing rather than an
            ' exception, so callers should test for Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_ArrivalReport2Async(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Passes Nothing as userState. Several such calls may be pending at once, but their
            ' Completed handlers all see Nothing as UserState and cannot tell the calls apart.
            Me.Report_ArrivalReport2Async(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_ArrivalReport2Async(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and then reused by
            ' every later call of this operation on the same instance. Concurrent calls therefore
            ' share one delegate and are told apart only by userState.
            If (Me.Report_ArrivalReport2OperationCompleted Is Nothing) Then
                Me.Report_ArrivalReport2OperationCompleted = AddressOf Me.OnReport_ArrivalReport2OperationCompleted
            End If
            ' InvokeAsync returns at once. The completion delegate runs later, after the reply or
            ' a failure, on the synchronization context that was current when the call started; on
            ' a UI thread that is the UI thread itself.
            Me.InvokeAsync("Report_ArrivalReport2", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_ArrivalReport2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the arrival report. It follows the same pattern as the others: it
        ''' raises Report_ArrivalReport2Completed only when at least one handler is attached, so
        ''' unobserved failures leave no trace.
        ''' </summary>
        Private Sub OnReport_ArrivalReport2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_ArrivalReport2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_ArrivalReport2Completed(Me, New Report_ArrivalReport2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_BookingReport1", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_BookingReport1(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Takes the same five arguments as the arrival report, with StartDate before EndDate.
            ' The proxy does not check that the range is ordered or non-empty, so any pair of
            ' dates goes to the service as given.
            Dim results() As Object = Me.Invoke("Report_BookingReport1", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' A reply without a DataSet gives Nothing here instead of raising an error.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_BookingReport1Async(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Convenience overload. It forwards with userState Nothing, so the Completed event
            ' cannot match the result to a particular call.
            Me.Report_BookingReport1Async(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_BookingReport1Async(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Lazily binds the handler below once per instance. If the field were reset to
            ' Nothing, the next call would rebind it, so this check also guards against an unset
            ' field.
            If (Me.Report_BookingReport1OperationCompleted Is Nothing) Then
                Me.Report_BookingReport1OperationCompleted = AddressOf Me.OnReport_BookingReport1OperationCompleted
            End If
            ' The argument array must match the order of the blocking function's parameters,
            ' because the request is built from that method's signature.
            Me.InvokeAsync("Report_BookingReport1", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_BookingReport1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report_BookingReport1Completed only when a subscriber exists. Errors from the
        ''' service reach the subscriber through the event arguments' Error value, not as a thrown
        ''' exception.
        ''' </summary>
        Private Sub OnReport_BookingReport1OperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_BookingReport1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_BookingReport1Completed(Me, New Report_BookingReport1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_BookingDetail", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_BookingDetail(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Each blocking call carries Username and Password in the message body, so every
            ' request is checked on its own by the service with the credentials passed in.
            Dim results() As Object = Me.Invoke("Report_BookingDetail", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' The cast yields Nothing when index 0 is empty, so a missing detail set is not
            ' reported as an error.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_BookingDetailAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Forwards with a Nothing userState, which never conflicts with other pending calls.
            Me.Report_BookingDetailAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_BookingDetailAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' The delegate field is shared by all pending detail calls on this instance.
            If (Me.Report_BookingDetailOperationCompleted Is Nothing) Then
                Me.Report_BookingDetailOperationCompleted = AddressOf Me.OnReport_BookingDetailOperationCompleted
            End If
            ' Starts the request without blocking; the DataSet is delivered later through
            ' Report_BookingDetailCompleted.
            Me.InvokeAsync("Report_BookingDetail", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_BookingDetailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class's completion data into Report_BookingDetailCompletedEventArgs.
        ''' Results is passed as the whole array, so the event arguments read the DataSet from it
        ''' themselves.
        ''' </summary>
        Private Sub OnReport_BookingDetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_BookingDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_BookingDetailCompleted(Me, New Report_BookingDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_RalletraNetRate", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_RalletraNetRate(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' The operation name string doubles as the key Invoke uses to read this function's
            ' SOAP metadata, so renaming the function without changing the string, or the reverse,
            ' fails at run time.
            Dim results() As Object = Me.Invoke("Report_RalletraNetRate", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' Index 0 is the only return value for a DataSet result; a reply with no content gives
            ' Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_RalletraNetRateAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Convenience overload with a Nothing userState.
            Me.Report_RalletraNetRateAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_RalletraNetRateAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Created on the first asynchronous call of this operation and kept for the life of
            ' the instance.
            If (Me.Report_RalletraNetRateOperationCompleted Is Nothing) Then
                Me.Report_RalletraNetRateOperationCompleted = AddressOf Me.OnReport_RalletraNetRateOperationCompleted
            End If
            ' The result arrives through Report_RalletraNetRateCompleted. A non-Nothing userState
            ' must be unique among calls still pending.
            Me.InvokeAsync("Report_RalletraNetRate", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_RalletraNetRateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of Report_RalletraNetRate. When no handler is attached, the result
        ''' and any error are discarded.
        ''' </summary>
        Private Sub OnReport_RalletraNetRateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_RalletraNetRateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_RalletraNetRateCompleted(Me, New Report_RalletraNetRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_RalletraAgentOweRalletra", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_RalletraAgentOweRalletra(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Same argument shape as the other date-range reports: credentials, MCUserID, then
            ' StartDate and EndDate, sent as XML dateTime values.
            Dim results() As Object = Me.Invoke("Report_RalletraAgentOweRalletra", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' A reply without a DataSet gives Nothing rather than an exception.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_RalletraAgentOweRalletraAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Forwards with a Nothing userState, so this call cannot be singled out among pending
            ' calls when it completes.
            Me.Report_RalletraAgentOweRalletraAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_RalletraAgentOweRalletraAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' One delegate per operation keeps completions of this report separate from the other
            ' operations, whose delegates point at their own handlers.
            If (Me.Report_RalletraAgentOweRalletraOperationCompleted Is Nothing) Then
                Me.Report_RalletraAgentOweRalletraOperationCompleted = AddressOf Me.OnReport_RalletraAgentOweRalletraOperationCompleted
            End If
            ' The result arrives through Report_RalletraAgentOweRalletraCompleted.
            Me.InvokeAsync("Report_RalletraAgentOweRalletra", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_RalletraAgentOweRalletraOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report_RalletraAgentOweRalletraCompleted with the base class's error, cancel flag
        ''' and userState, so a handler must check Error before using the result.
        ''' </summary>
        Private Sub OnReport_RalletraAgentOweRalletraOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_RalletraAgentOweRalletraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_RalletraAgentOweRalletraCompleted(Me, New Report_RalletraAgentOweRalletraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_BookingReportByAgent", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_BookingReportByAgent(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Blocks the calling thread for the whole round trip. On a UI thread, the Async
            ' overload avoids freezing the interface.
            Dim results() As Object = Me.Invoke("Report_BookingReportByAgent", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' Returns Nothing if the reply has no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_BookingReportByAgentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Convenience overload with userState Nothing.
            Me.Report_BookingReportByAgentAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_BookingReportByAgentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Binds this operation's completion handler on first use.
            If (Me.Report_BookingReportByAgentOperationCompleted Is Nothing) Then
                Me.Report_BookingReportByAgentOperationCompleted = AddressOf Me.OnReport_BookingReportByAgentOperationCompleted
            End If
            ' Sends the same five values as the blocking version, in the same order.
            Me.InvokeAsync("Report_BookingReportByAgent", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_BookingReportByAgentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of Report_BookingReportByAgent. If no handler is attached, the
        ''' outcome is dropped.
        ''' </summary>
        Private Sub OnReport_BookingReportByAgentOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_BookingReportByAgentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_BookingReportByAgentCompleted(Me, New Report_BookingReportByAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_PoolHeatOnOff", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_PoolHeatOnOff(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Same five-argument date-range call as the booking reports, returning a DataSet.
            Dim results() As Object = Me.Invoke("Report_PoolHeatOnOff", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            ' A reply with no DataSet gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_PoolHeatOnOffAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Forwards with a Nothing userState.
            Me.Report_PoolHeatOnOffAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_PoolHeatOnOffAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' Reuses the delegate across calls, so at most one delegate exists per instance for
            ' this report.
            If (Me.Report_PoolHeatOnOffOperationCompleted Is Nothing) Then
                Me.Report_PoolHeatOnOffOperationCompleted = AddressOf Me.OnReport_PoolHeatOnOffOperationCompleted
            End If
            ' Sends the request without blocking; the result arrives through
            ' Report_PoolHeatOnOffCompleted.
            Me.InvokeAsync("Report_PoolHeatOnOff", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_PoolHeatOnOffOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Report_PoolHeatOnOff. It raises its event only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnReport_PoolHeatOnOffOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_PoolHeatOnOffCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_PoolHeatOnOffCompleted(Me, New Report_PoolHeatOnOffCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_BookingsPaymentsSummary", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_BookingsPaymentsSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FilterOnBookedDates As Boolean) As System.Data.DataSet
            ' FilterOnBookedDates travels as the sixth element, after EndDate, and is serialized
            ' as an XML boolean, so the array must keep this position to match the signature.
            Dim results() As Object = Me.Invoke("Report_BookingsPaymentsSummary", New Object() {Username, Password, MCUserID, StartDate, EndDate, FilterOnBookedDates})
            ' A reply without a DataSet gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_BookingsPaymentsSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FilterOnBookedDates As Boolean)
            ' Forwards all six report arguments plus a Nothing userState to the longest overload.
            Me.Report_BookingsPaymentsSummaryAsync(Username, Password, MCUserID, StartDate, EndDate, FilterOnBookedDates, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_BookingsPaymentsSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FilterOnBookedDates As Boolean, ByVal userState As Object)
            ' Lazily binds this operation's completion handler.
            If (Me.Report_BookingsPaymentsSummaryOperationCompleted Is Nothing) Then
                Me.Report_BookingsPaymentsSummaryOperationCompleted = AddressOf Me.OnReport_BookingsPaymentsSummaryOperationCompleted
            End If
            ' The array carries the same six values in the same order as the blocking call;
            ' leaving out the flag would shift the serialized parameters.
            Me.InvokeAsync("Report_BookingsPaymentsSummary", New Object() {Username, Password, MCUserID, StartDate, EndDate, FilterOnBookedDates}, Me.Report_BookingsPaymentsSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report_BookingsPaymentsSummaryCompleted when a handler exists; otherwise the
        ''' result and any error are discarded.
        ''' </summary>
        Private Sub OnReport_BookingsPaymentsSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_BookingsPaymentsSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_BookingsPaymentsSummaryCompleted(Me, New Report_BookingsPaymentsSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCurrencyConversions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrencyConversions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Unlike the report calls, this takes UserID instead of MCUserID and no date range.
            ' The three-element array must still follow the signature order.
            Dim results() As Object = Me.Invoke("GetCurrencyConversions", New Object() {Username, Password, UserID})
            ' With Option Strict off, a reply with no DataSet gives Nothing here rather than an
            ' exception.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCurrencyConversionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Convenience overload with a Nothing userState.
            Me.GetCurrencyConversionsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCurrencyConversionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' The delegate is bound once per instance and shared by all pending
            ' GetCurrencyConversions calls.
            If (Me.GetCurrencyConversionsOperationCompleted Is Nothing) Then
                Me.GetCurrencyConversionsOperationCompleted = AddressOf Me.OnGetCurrencyConversionsOperationCompleted
            End If
            ' Starts the call without blocking; the DataSet is delivered through
            ' GetCurrencyConversionsCompleted.
            Me.InvokeAsync("GetCurrencyConversions", New Object() {Username, Password, UserID}, Me.GetCurrencyConversionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of GetCurrencyConversions and passes on the base class's error,
        ''' cancel flag and userState unchanged.
        ''' </summary>
        Private Sub OnGetCurrencyConversionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCurrencyConversionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurrencyConversionsCompleted(Me, New GetCurrencyConversionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SetDefaultCurrencyConversion", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDefaultCurrencyConversion(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
            ' RowID names the conversion row to mark as the default. The reply is a string, not a
            ' DataSet.
            Dim results() As Object = Me.Invoke("SetDefaultCurrencyConversion", New Object() {Username, Password, UserID, RowID})
            ' CType to String turns an empty reply into Nothing, so callers comparing the result
            ' should allow for Nothing as well as text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetDefaultCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer)
            ' Forwards with userState Nothing.
            Me.SetDefaultCurrencyConversionAsync(Username, Password, UserID, RowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDefaultCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            ' Binds this operation's completion handler on first use and keeps it for later calls.
            If (Me.SetDefaultCurrencyConversionOperationCompleted Is Nothing) Then
                Me.SetDefaultCurrencyConversionOperationCompleted = AddressOf Me.OnSetDefaultCurrencyConversionOperationCompleted
            End If
            ' The four values go in signature order: credentials, UserID, then RowID.
            Me.InvokeAsync("SetDefaultCurrencyConversion", New Object() {Username, Password, UserID, RowID}, Me.SetDefaultCurrencyConversionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetDefaultCurrencyConversionCompleted only when it has a subscriber; the string
        ''' result is read from Results through the event arguments.
        ''' </summary>
        Private Sub OnSetDefaultCurrencyConversionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDefaultCurrencyConversionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDefaultCurrencyConversionCompleted(Me, New SetDefaultCurrencyConversionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddCurrencyConversion", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddCurrencyConversion(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal Rate As Decimal) As Integer
            ' Rate is a Decimal, so it is sent as an XML decimal without binary floating-point
            ' rounding; a rate of 1.2345 goes out exactly as written. FromCurrency and ToCurrency
            ' are sent as given, with no check on their content.
            Dim results() As Object = Me.Invoke("AddCurrencyConversion", New Object() {Username, Password, UserID, FromCurrency, ToCurrency, Rate})
            ' In Visual Basic, CType of Nothing to Integer gives 0, so an empty reply cannot be
            ' told apart from a returned 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal Rate As Decimal)
            ' Forwards the six values with a Nothing userState.
            Me.AddCurrencyConversionAsync(Username, Password, UserID, FromCurrency, ToCurrency, Rate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal Rate As Decimal, ByVal userState As Object)
            ' Lazily binds the completion handler for AddCurrencyConversion.
            If (Me.AddCurrencyConversionOperationCompleted Is Nothing) Then
                Me.AddCurrencyConversionOperationCompleted = AddressOf Me.OnAddCurrencyConversionOperationCompleted
            End If
            ' Keeps the same order as the blocking call, so Rate stays last before the callback
            ' and state.
            Me.InvokeAsync("AddCurrencyConversion", New Object() {Username, Password, UserID, FromCurrency, ToCurrency, Rate}, Me.AddCurrencyConversionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddCurrencyConversionCompleted when a handler is attached; otherwise the Integer
        ''' result and any error are dropped.
        ''' </summary>
        Private Sub OnAddCurrencyConversionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddCurrencyConversionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddCurrencyConversionCompleted(Me, New AddCurrencyConversionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteCurrencyConversion", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCurrencyConversion(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
            ' Takes the same arguments as SetDefaultCurrencyConversion and also returns a string,
            ' but calls the DeleteCurrencyConversion operation; the name string alone selects the
            ' remote operation.
            Dim results() As Object = Me.Invoke("DeleteCurrencyConversion", New Object() {Username, Password, UserID, RowID})
            ' An empty reply gives Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer)
            ' Convenience overload with a Nothing userState.
            Me.DeleteCurrencyConversionAsync(Username, Password, UserID, RowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteCurrencyConversionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            ' The delegate is created once per instance for this operation.
            If (Me.DeleteCurrencyConversionOperationCompleted Is Nothing) Then
                Me.DeleteCurrencyConversionOperationCompleted = AddressOf Me.OnDeleteCurrencyConversionOperationCompleted
            End If
            ' Sends the request without blocking; the outcome arrives through
            ' DeleteCurrencyConversionCompleted.
            Me.InvokeAsync("DeleteCurrencyConversion", New Object() {Username, Password, UserID, RowID}, Me.DeleteCurrencyConversionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a DeleteCurrencyConversion call ends, as the last of this file's completion
        ''' handlers.
        ''' </summary>
        Private Sub OnDeleteCurrencyConversionOperationCompleted(ByVal arg As Object)
            ' With no subscriber, a failed delete goes unreported, since its error exists only in
            ' the event arguments that are never built.
            If (Not (Me.DeleteCurrencyConversionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteCurrencyConversionCompleted(Me, New DeleteCurrencyConversionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
