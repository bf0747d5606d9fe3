' Client-side calls to a remote SOAP service under the cylavio.net namespace for quotes, rate
' sets, pool heating charges, availability checks, cleaning costs and escrow accounting. Apart
' from GetExchangeRate, whose only member here is its userState Async overload, each operation has
' a blocking Function that sends its arguments through Invoke and casts the first returned value.
' Each also has a pair of Async overloads, the shorter forwarding Nothing as userState. The Async
' path lazily stores one callback delegate per operation and starts InvokeAsync with it; on
' completion the matching On...OperationCompleted method packs results, error, cancel flag and
' userState into typed event args and raises that operation's Completed event. The operation name
' string and argument order must match the attributed Function of that name on this class, because
' the base protocol looks up the SOAP signature by it.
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
        Public Overloads Sub GetExchangeRateAsync(ByVal FromCurrency As String, ByVal ToCurrency As String, ByVal userState As Object)
            ' The callback delegate is built on first use and reused by later GetExchangeRate
            ' calls, so repeated async calls do not allocate a new SendOrPostCallback each time;
            ' it is the method InvokeAsync calls back when the reply arrives.
            If (Me.GetExchangeRateOperationCompleted Is Nothing) Then
                Me.GetExchangeRateOperationCompleted = AddressOf Me.OnGetExchangeRateOperationCompleted
            End If
            ' Arguments go by position, FromCurrency then ToCurrency, in the order the service
            ' method declares them. userState is handed back unchanged as UserState in the
            ' completed event, so a caller with several requests in flight can tell them apart,
            ' and the same object can be passed to CancelAsync to stop just this call.
            Me.InvokeAsync("GetExchangeRate", New Object() {FromCurrency, ToCurrency}, Me.GetExchangeRateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the async call ends, whether it succeeded, failed or was cancelled; arg is the
        ''' InvokeCompletedEventArgs that the base protocol passes to the callback.
        ''' </summary>
        Private Sub OnGetExchangeRateOperationCompleted(ByVal arg As Object)
            ' GetExchangeRateCompletedEvent is the event's hidden backing delegate; with no
            ' handler attached it is Nothing, and the reply, including any error, is dropped
            ' without building event args.
            If (Not (Me.GetExchangeRateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the decoded reply values with the return value at index 0, while
                ' Error and Cancelled pass through as they are, so handlers can see failures and
                ' cancellation as well as the result.
                RaiseEvent GetExchangeRateCompleted(Me, New GetExchangeRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQuote", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuote(ByVal QuoteDetails As strucQuoteDetails, ByVal UserID As Integer, ByVal BookingAgentContactID As Integer) As strucQuoteResults
            ' Invoke serializes the three arguments in this order into a wrapped literal SOAP
            ' request, blocks until the reply is read, and returns the decoded values with the
            ' function's return value first. A SOAP fault from the service surfaces here as a
            ' SoapException, not as a return value.
            Dim results() As Object = Me.Invoke("GetQuote", New Object() {QuoteDetails, UserID, BookingAgentContactID})
            ' Index 0 is the return value; no further entries are read because the signature has
            ' no ByRef parameters.
            Return CType(results(0),strucQuoteResults)
        End Function
        
        '''<remarks/>
        Public Sub GetQuoteAsync(ByVal QuoteDetails As strucQuoteDetails, ByVal UserID As Integer, ByVal BookingAgentContactID As Integer)
            ' Passes Nothing as userState, so a handler cannot tell this call apart from other
            ' outstanding GetQuote calls by UserState.
            Me.GetQuoteAsync(QuoteDetails, UserID, BookingAgentContactID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetQuoteAsync(ByVal QuoteDetails As strucQuoteDetails, ByVal UserID As Integer, ByVal BookingAgentContactID As Integer, ByVal userState As Object)
            ' Delegate is created only on the first async GetQuote call and then kept for reuse.
            If (Me.GetQuoteOperationCompleted Is Nothing) Then
                Me.GetQuoteOperationCompleted = AddressOf Me.OnGetQuoteOperationCompleted
            End If
            ' Keeps the blocking GetQuote's argument order; changing it here alone would put
            ' values under the wrong element names in the request.
            Me.InvokeAsync("GetQuote", New Object() {QuoteDetails, UserID, BookingAgentContactID}, Me.GetQuoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQuoteOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed to GetQuoteCompleted the finished call, even a failed one,
            ' is ignored.
            If (Not (Me.GetQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GetQuoteCompletedEventArgs receives the raw Results array; index 0 holds the
                ' strucQuoteResults value when the call succeeded.
                RaiseEvent GetQuoteCompleted(Me, New GetQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CalcPoolHeat", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalcPoolHeat(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date) As Decimal
            ' The login values travel as ordinary parameters in the request body next to the user,
            ' property and stay dates; the two Date values are written by the XML serializer as
            ' xs:dateTime.
            Dim results() As Object = Me.Invoke("CalcPoolHeat", New Object() {Username, password, UserID, PropertyID, ArrivalDate, DepartureDate})
            ' Decimal keeps the returned charge exact in base ten, so no binary rounding is added
            ' on the client side.
            Return CType(results(0),Decimal)
        End Function
        
        '''<remarks/>
        Public Sub CalcPoolHeatAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date)
            ' Convenience overload with no userState; the completed event reports UserState as
            ' Nothing.
            Me.CalcPoolHeatAsync(Username, password, UserID, PropertyID, ArrivalDate, DepartureDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CalcPoolHeatAsync(ByVal Username As String, ByVal password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ArrivalDate As Date, ByVal DepartureDate As Date, ByVal userState As Object)
            ' Shares one stored callback for all async CalcPoolHeat calls.
            If (Me.CalcPoolHeatOperationCompleted Is Nothing) Then
                Me.CalcPoolHeatOperationCompleted = AddressOf Me.OnCalcPoolHeatOperationCompleted
            End If
            ' Six arguments in the same order as the blocking CalcPoolHeat, with userState kept
            ' apart from the request and returned only in the event.
            Me.InvokeAsync("CalcPoolHeat", New Object() {Username, password, UserID, PropertyID, ArrivalDate, DepartureDate}, Me.CalcPoolHeatOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalcPoolHeatOperationCompleted(ByVal arg As Object)
            ' Handler work is skipped when no CalcPoolHeatCompleted subscriber exists.
            If (Not (Me.CalcPoolHeatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised through the context captured when InvokeAsync started, so a
                ' UI caller receives it on its own thread.
                RaiseEvent CalcPoolHeatCompleted(Me, New CalcPoolHeatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyRateSet", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyRateSet(ByVal QD As strucQuoteDetails, ByVal UserID As Integer, ByVal PropertyID As Integer) As strucRateSetDetails
            ' QD and the other parameter names become the XML element names inside the wrapped
            ' request, so renaming a parameter changes the message the service receives even
            ' though positional VB callers still compile.
            Dim results() As Object = Me.Invoke("GetPropertyRateSet", New Object() {QD, UserID, PropertyID})
            ' Return value is read from index 0 and cast to strucRateSetDetails.
            Return CType(results(0),strucRateSetDetails)
        End Function
        
        '''<remarks/>
        Public Sub GetPropertyRateSetAsync(ByVal QD As strucQuoteDetails, ByVal UserID As Integer, ByVal PropertyID As Integer)
            ' Forwards to the four-argument overload with Nothing as userState.
            Me.GetPropertyRateSetAsync(QD, UserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetPropertyRateSetAsync(ByVal QD As strucQuoteDetails, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Lazy, one-time creation of the GetPropertyRateSet callback delegate.
            If (Me.GetPropertyRateSetOperationCompleted Is Nothing) Then
                Me.GetPropertyRateSetOperationCompleted = AddressOf Me.OnGetPropertyRateSetOperationCompleted
            End If
            ' The operation string must stay identical to the Function name, since InvokeAsync
            ' finds the SOAP signature and parameter order by that name.
            Me.InvokeAsync("GetPropertyRateSet", New Object() {QD, UserID, PropertyID}, Me.GetPropertyRateSetOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyRateSetOperationCompleted(ByVal arg As Object)
            ' No subscriber means the rate set reply is never surfaced.
            If (Not (Me.GetPropertyRateSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completed call's results and status into
                ' GetPropertyRateSetCompletedEventArgs for subscribers.
                RaiseEvent GetPropertyRateSetCompleted(Me, New GetPropertyRateSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetUserRelationshipToProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserRelationshipToProperty(ByVal UserID As Integer, ByVal PropertyID As Integer) As enumUserRelationshipToProperty
            ' Only two integer arguments are sent; the service works out the relationship on its
            ' side.
            Dim results() As Object = Me.Invoke("GetUserRelationshipToProperty", New Object() {UserID, PropertyID})
            ' The XML serializer maps the returned enum by member name text, so the reply must
            ' carry a name known to enumUserRelationshipToProperty or deserialization fails inside
            ' Invoke before this cast.
            Return CType(results(0),enumUserRelationshipToProperty)
        End Function
        
        '''<remarks/>
        Public Sub GetUserRelationshipToPropertyAsync(ByVal UserID As Integer, ByVal PropertyID As Integer)
            ' Short overload that sends Nothing as userState.
            Me.GetUserRelationshipToPropertyAsync(UserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetUserRelationshipToPropertyAsync(ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Delegate set up once and reused for every later async call of this operation.
            If (Me.GetUserRelationshipToPropertyOperationCompleted Is Nothing) Then
                Me.GetUserRelationshipToPropertyOperationCompleted = AddressOf Me.OnGetUserRelationshipToPropertyOperationCompleted
            End If
            ' Argument order UserID then PropertyID matches the blocking function.
            Me.InvokeAsync("GetUserRelationshipToProperty", New Object() {UserID, PropertyID}, Me.GetUserRelationshipToPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserRelationshipToPropertyOperationCompleted(ByVal arg As Object)
            ' Subscriber check prevents allocating event args nobody will read.
            If (Not (Me.GetUserRelationshipToPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The enum result sits in Results at index 0 inside the event args.
                RaiseEvent GetUserRelationshipToPropertyCompleted(Me, New GetUserRelationshipToPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetRateSetWeeklyDailyMonthy", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRateSetWeeklyDailyMonthy(ByVal RateSetID As Integer) As Integer
            ' The operation name, the Function name and the SOAP action all keep the exact
            ' spelling GetRateSetWeeklyDailyMonthy; changing one without the others breaks the
            ' signature lookup or the action the service matches.
            Dim results() As Object = Me.Invoke("GetRateSetWeeklyDailyMonthy", New Object() {RateSetID})
            ' The reply is unboxed to Integer; the meaning of each number is defined by the
            ' service, not by this client.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Sub GetRateSetWeeklyDailyMonthyAsync(ByVal RateSetID As Integer)
            ' Passes Nothing as userState to the full overload.
            Me.GetRateSetWeeklyDailyMonthyAsync(RateSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetRateSetWeeklyDailyMonthyAsync(ByVal RateSetID As Integer, ByVal userState As Object)
            ' Delegate for this operation is created on first use only.
            If (Me.GetRateSetWeeklyDailyMonthyOperationCompleted Is Nothing) Then
                Me.GetRateSetWeeklyDailyMonthyOperationCompleted = AddressOf Me.OnGetRateSetWeeklyDailyMonthyOperationCompleted
            End If
            ' A single RateSetID is the whole request body.
            Me.InvokeAsync("GetRateSetWeeklyDailyMonthy", New Object() {RateSetID}, Me.GetRateSetWeeklyDailyMonthyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRateSetWeeklyDailyMonthyOperationCompleted(ByVal arg As Object)
            ' With no GetRateSetWeeklyDailyMonthyCompleted handler the result is discarded.
            If (Not (Me.GetRateSetWeeklyDailyMonthyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRateSetWeeklyDailyMonthyCompleted(Me, New GetRateSetWeeklyDailyMonthyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CheckAvailability", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckAvailability(ByVal VillaID As Integer, ByVal Arrive As Date, ByVal Depart As Date, ByVal Variance As Integer, ByVal IgnoreBookingID As Integer, ByVal EnforceGapDays As Boolean) As strucAvailabilityResult
            ' Six arguments in declared order; the two Dates go as xs:dateTime, the Boolean as
            ' xs:boolean, and the integers are sent unchecked, so any value, including zero or
            ' negative, reaches the service as given.
            Dim results() As Object = Me.Invoke("CheckAvailability", New Object() {VillaID, Arrive, Depart, Variance, IgnoreBookingID, EnforceGapDays})
            ' The availability verdict comes back as a strucAvailabilityResult at index 0.
            Return CType(results(0),strucAvailabilityResult)
        End Function
        
        '''<remarks/>
        Public Sub CheckAvailabilityAsync(ByVal VillaID As Integer, ByVal Arrive As Date, ByVal Depart As Date, ByVal Variance As Integer, ByVal IgnoreBookingID As Integer, ByVal EnforceGapDays As Boolean)
            ' No userState overload; the completed event reports UserState as Nothing.
            Me.CheckAvailabilityAsync(VillaID, Arrive, Depart, Variance, IgnoreBookingID, EnforceGapDays, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckAvailabilityAsync(ByVal VillaID As Integer, ByVal Arrive As Date, ByVal Depart As Date, ByVal Variance As Integer, ByVal IgnoreBookingID As Integer, ByVal EnforceGapDays As Boolean, ByVal userState As Object)
            ' Lazily binds the completion callback for CheckAvailability calls.
            If (Me.CheckAvailabilityOperationCompleted Is Nothing) Then
                Me.CheckAvailabilityOperationCompleted = AddressOf Me.OnCheckAvailabilityOperationCompleted
            End If
            ' Same six arguments and order as the blocking CheckAvailability, plus userState for
            ' the event.
            Me.InvokeAsync("CheckAvailability", New Object() {VillaID, Arrive, Depart, Variance, IgnoreBookingID, EnforceGapDays}, Me.CheckAvailabilityOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckAvailabilityOperationCompleted(ByVal arg As Object)
            ' Subscriber check before unpacking the completed call.
            If (Not (Me.CheckAvailabilityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckAvailabilityCompleted(Me, New CheckAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCSaveCleaningCosts", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCSaveCleaningCosts(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet) As String
            ' The DataSet is serialized with its schema, so the service receives table and column
            ' definitions along with the rows; a Nothing DataSet is sent as an empty element
            ' rather than rows.
            Dim results() As Object = Me.Invoke("MCSaveCleaningCosts", New Object() {Username, Password, MCUserID, dst})
            ' The result is a String whose content is defined by the service; this method does not
            ' inspect it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub MCSaveCleaningCostsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet)
            ' Delegates to the userState overload with Nothing.
            Me.MCSaveCleaningCostsAsync(Username, Password, MCUserID, dst, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub MCSaveCleaningCostsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet, ByVal userState As Object)
            ' Callback for MCSaveCleaningCosts is created once and reused.
            If (Me.MCSaveCleaningCostsOperationCompleted Is Nothing) Then
                Me.MCSaveCleaningCostsOperationCompleted = AddressOf Me.OnMCSaveCleaningCostsOperationCompleted
            End If
            ' Argument order Username, Password, MCUserID, dst must match the blocking method.
            Me.InvokeAsync("MCSaveCleaningCosts", New Object() {Username, Password, MCUserID, dst}, Me.MCSaveCleaningCostsOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCSaveCleaningCostsOperationCompleted(ByVal arg As Object)
            ' Without a MCSaveCleaningCostsCompleted subscriber the outcome of the save is not
            ' reported anywhere.
            If (Not (Me.MCSaveCleaningCostsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCSaveCleaningCostsCompleted(Me, New MCSaveCleaningCostsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EscrowProcessCleans", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EscrowProcessCleans(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As System.Data.DataSet) As String
            ' StaffID sits between MCUserID and dst; the object array must keep that position or
            ' the values land in the wrong elements.
            Dim results() As Object = Me.Invoke("EscrowProcessCleans", New Object() {Username, Password, MCUserID, StaffID, dst})
            ' The String reply is returned unchanged to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub EscrowProcessCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As System.Data.DataSet)
            ' Short overload, userState Nothing.
            Me.EscrowProcessCleansAsync(Username, Password, MCUserID, StaffID, dst, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub EscrowProcessCleansAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal dst As System.Data.DataSet, ByVal userState As Object)
            ' Delegate assigned on the first async call only.
            If (Me.EscrowProcessCleansOperationCompleted Is Nothing) Then
                Me.EscrowProcessCleansOperationCompleted = AddressOf Me.OnEscrowProcessCleansOperationCompleted
            End If
            ' Five request arguments, same order as the blocking EscrowProcessCleans.
            Me.InvokeAsync("EscrowProcessCleans", New Object() {Username, Password, MCUserID, StaffID, dst}, Me.EscrowProcessCleansOperationCompleted, userState)
        End Sub
        
        Private Sub OnEscrowProcessCleansOperationCompleted(ByVal arg As Object)
            ' Completion is raised only when a handler is attached.
            If (Not (Me.EscrowProcessCleansCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' EscrowProcessCleansCompletedEventArgs gets the String result in Results at index
                ' 0, alongside Error and Cancelled.
                RaiseEvent EscrowProcessCleansCompleted(Me, New EscrowProcessCleansCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCleansToAssignEscrow", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCleansToAssignEscrow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Only credentials and MCUserID are sent; the set of cleans comes wholly from the
            ' service.
            Dim results() As Object = Me.Invoke("GetCleansToAssignEscrow", New Object() {Username, Password, MCUserID})
            ' The DataSet is rebuilt from the schema and data in the reply, so its tables and
            ' columns are whatever the service sent.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Sub GetCleansToAssignEscrowAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetCleansToAssignEscrowAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetCleansToAssignEscrowAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' Lazily creates the GetCleansToAssignEscrow callback.
            If (Me.GetCleansToAssignEscrowOperationCompleted Is Nothing) Then
                Me.GetCleansToAssignEscrowOperationCompleted = AddressOf Me.OnGetCleansToAssignEscrowOperationCompleted
            End If
            ' The async form sends the same three arguments as the blocking one.
            Me.InvokeAsync("GetCleansToAssignEscrow", New Object() {Username, Password, MCUserID}, Me.GetCleansToAssignEscrowOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCleansToAssignEscrowOperationCompleted(ByVal arg As Object)
            ' No subscriber, no event args and no notification.
            If (Not (Me.GetCleansToAssignEscrowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCleansToAssignEscrowCompleted(Me, New GetCleansToAssignEscrowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveEscrowCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveEscrowCategories(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet) As String
            ' Same request shape as MCSaveCleaningCosts: credentials, MCUserID and a DataSet with
            ' its schema.
            Dim results() As Object = Me.Invoke("SaveEscrowCategories", New Object() {Username, Password, MCUserID, dst})
            ' Returns the service's String reply without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub SaveEscrowCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet)
            ' Nothing is passed on as userState.
            Me.SaveEscrowCategoriesAsync(Username, Password, MCUserID, dst, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub SaveEscrowCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet, ByVal userState As Object)
            ' Delegate for SaveEscrowCategories is made once and reused.
            If (Me.SaveEscrowCategoriesOperationCompleted Is Nothing) Then
                Me.SaveEscrowCategoriesOperationCompleted = AddressOf Me.OnSaveEscrowCategoriesOperationCompleted
            End If
            ' Argument order matches the blocking SaveEscrowCategories exactly.
            Me.InvokeAsync("SaveEscrowCategories", New Object() {Username, Password, MCUserID, dst}, Me.SaveEscrowCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveEscrowCategoriesOperationCompleted(ByVal arg As Object)
            ' The completed call is ignored unless SaveEscrowCategoriesCompleted has a handler.
            If (Not (Me.SaveEscrowCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveEscrowCategoriesCompleted(Me, New SaveEscrowCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerAccountPropertyListToEmailAllOwners", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerAccountPropertyListToEmailAllOwners(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MonthEndMonth As Integer, ByVal MonthEndYear As Integer) As System.Data.DataSet
            ' MonthEndMonth and MonthEndYear are plain integers; nothing here limits the month to
            ' 1 through 12 or checks the year, so any pair is sent as given.
            Dim results() As Object = Me.Invoke("GetOwnerAccountPropertyListToEmailAllOwners", New Object() {Username, Password, UserID, MonthEndMonth, MonthEndYear})
            ' A DataSet built from the reply's schema and rows is returned.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Sub GetOwnerAccountPropertyListToEmailAllOwnersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MonthEndMonth As Integer, ByVal MonthEndYear As Integer)
            ' Short overload sending Nothing as userState.
            Me.GetOwnerAccountPropertyListToEmailAllOwnersAsync(Username, Password, UserID, MonthEndMonth, MonthEndYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetOwnerAccountPropertyListToEmailAllOwnersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MonthEndMonth As Integer, ByVal MonthEndYear As Integer, ByVal userState As Object)
            ' One-time creation of the callback for this operation.
            If (Me.GetOwnerAccountPropertyListToEmailAllOwnersOperationCompleted Is Nothing) Then
                Me.GetOwnerAccountPropertyListToEmailAllOwnersOperationCompleted = AddressOf Me.OnGetOwnerAccountPropertyListToEmailAllOwnersOperationCompleted
            End If
            ' Five arguments, month before year, matching the blocking call.
            Me.InvokeAsync("GetOwnerAccountPropertyListToEmailAllOwners", New Object() {Username, Password, UserID, MonthEndMonth, MonthEndYear}, Me.GetOwnerAccountPropertyListToEmailAllOwnersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerAccountPropertyListToEmailAllOwnersOperationCompleted(ByVal arg As Object)
            ' Skips building event args when nothing listens.
            If (Not (Me.GetOwnerAccountPropertyListToEmailAllOwnersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwnerAccountPropertyListToEmailAllOwnersCompleted(Me, New GetOwnerAccountPropertyListToEmailAllOwnersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEscrowLastMonthEnd", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEscrowLastMonthEnd(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer) As strucEscrowAccount
            ' Login values and a single PropertyID form the request.
            Dim results() As Object = Me.Invoke("GetEscrowLastMonthEnd", New Object() {Username, Password, PropertyID})
            ' The strucEscrowAccount value at index 0 is returned.
            Return CType(results(0),strucEscrowAccount)
        End Function
        
        '''<remarks/>
        Public Sub GetEscrowLastMonthEndAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer)
            ' Forwards to the userState overload with Nothing.
            Me.GetEscrowLastMonthEndAsync(Username, Password, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetEscrowLastMonthEndAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Delegate created on first async GetEscrowLastMonthEnd call, kept afterwards.
            If (Me.GetEscrowLastMonthEndOperationCompleted Is Nothing) Then
                Me.GetEscrowLastMonthEndOperationCompleted = AddressOf Me.OnGetEscrowLastMonthEndOperationCompleted
            End If
            ' Arguments in the blocking method's order; userState is not sent to the service.
            Me.InvokeAsync("GetEscrowLastMonthEnd", New Object() {Username, Password, PropertyID}, Me.GetEscrowLastMonthEndOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEscrowLastMonthEndOperationCompleted(ByVal arg As Object)
            ' With no subscriber the escrow result, or any error, goes unreported.
            If (Not (Me.GetEscrowLastMonthEndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands results, error, cancel flag and userState to
                ' GetEscrowLastMonthEndCompletedEventArgs for subscribers.
                RaiseEvent GetEscrowLastMonthEndCompleted(Me, New GetEscrowLastMonthEndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
