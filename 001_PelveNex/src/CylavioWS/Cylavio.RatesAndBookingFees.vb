' Client-side SOAP calls to a remote service that handles news items, rate comparisons, tax and
' booking-fee settings, booking rate details and guest confirmation emails. Most operations are
' exposed as a blocking function plus two async overloads, one of which only forwards Nothing as
' userState. The blocking function passes the operation name and an Object array of its arguments
' to the inherited Invoke and casts the first reply element to the declared return type. The async
' path stores one completion delegate per operation in a field on first use, hands it to
' InvokeAsync, and the matching private handler later wraps the outcome in typed event args and
' raises that operation's Completed event. Results of async calls reach the caller only through
' those events, never as return values.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub SaveNewsItemsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet, ByVal userState As Object)
            ' The completion delegate is built only on the first async call of this operation and
            ' then kept in the field, so every later call passes the same callback instance to
            ' InvokeAsync.
            If (Me.SaveNewsItemsOperationCompleted Is Nothing) Then
                Me.SaveNewsItemsOperationCompleted = AddressOf Me.OnSaveNewsItemsOperationCompleted
            End If
            ' The array order must match the service operation's parameter order (Username,
            ' Password, UserID, ds), since elements are mapped to the request parts by position.
            ' The DataSet is serialized into the request body along with the scalar values.
            Me.InvokeAsync("SaveNewsItems", New Object() {Username, Password, UserID, ds}, Me.SaveNewsItemsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes. arg is typed Object because it arrives through the
        ''' delegate, but it carries an InvokeCompletedEventArgs holding the results, any error, the
        ''' cancelled flag and the caller's userState.
        ''' </summary>
        Private Sub OnSaveNewsItemsOperationCompleted(ByVal arg As Object)
            ' Is binds tighter than Not, so this reads as "the event's backing delegate is not
            ' Nothing". With no subscribers, the outcome, including any error, is dropped without
            ' notice.
            If (Not (Me.SaveNewsItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through unchanged, so a handler can
                ' test Error before reading the result and can match the reply to the userState it
                ' supplied.
                RaiseEvent SaveNewsItemsCompleted(Me, New SaveNewsItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveNewsItem", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveNewsItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal Title As String, ByVal Text As String, ByVal URL As String, ByVal SortOrder As Integer, ByVal Enabled As Boolean, ByVal RecreateXML As Boolean) As String
            ' Blocks the calling thread until the response arrives. A SOAP fault or transport
            ' failure surfaces here as an exception rather than as a returned string. The ten
            ' arguments are sent in the same order as the parameter list.
            Dim results() As Object = Me.Invoke("SaveNewsItem", New Object() {Username, Password, UserID, RowID, Title, Text, URL, SortOrder, Enabled, RecreateXML})
            ' The reply is a single string in results(0), and its content is decided by the
            ' server. If that element were Nothing, the cast would give Nothing rather than an
            ' empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveNewsItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal Title As String, ByVal Text As String, ByVal URL As String, ByVal SortOrder As Integer, ByVal Enabled As Boolean, ByVal RecreateXML As Boolean)
            ' With Nothing as userState, handlers receive Nothing in UserState and must tell
            ' pending saves apart by some other means.
            Me.SaveNewsItemAsync(Username, Password, UserID, RowID, Title, Text, URL, SortOrder, Enabled, RecreateXML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveNewsItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal Title As String, ByVal Text As String, ByVal URL As String, ByVal SortOrder As Integer, ByVal Enabled As Boolean, ByVal RecreateXML As Boolean, ByVal userState As Object)
            ' Same one-time delegate setup as the other operations; once set, the field keeps its
            ' value for the life of this proxy instance.
            If (Me.SaveNewsItemOperationCompleted Is Nothing) Then
                Me.SaveNewsItemOperationCompleted = AddressOf Me.OnSaveNewsItemOperationCompleted
            End If
            ' InvokeAsync returns at once. The outcome appears only through SaveNewsItemCompleted,
            ' not from this Sub.
            Me.InvokeAsync("SaveNewsItem", New Object() {Username, Password, UserID, RowID, Title, Text, URL, SortOrder, Enabled, RecreateXML}, Me.SaveNewsItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached through the delegate stored by SaveNewsItemAsync. It converts the untyped
        ''' callback argument into the event this operation exposes.
        ''' </summary>
        Private Sub OnSaveNewsItemOperationCompleted(ByVal arg As Object)
            ' If nobody has subscribed to SaveNewsItemCompleted, the result of the save, whether
            ' success or fault, is discarded.
            If (Not (Me.SaveNewsItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the raw Results array together with the error, cancelled and
                ' userState values from the finished call.
                RaiseEvent SaveNewsItemCompleted(Me, New SaveNewsItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetNewsHTML", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNewsHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As String) As String
            ' UserID is a String for this operation, unlike the Integer UserID of the other calls,
            ' so callers pass it as text, for example "42" rather than 42.
            Dim results() As Object = Me.Invoke("GetNewsHTML", New Object() {Username, Password, UserID})
            ' The HTML comes back as plain string content. Any markup is whatever the server
            ' produced, and nothing here checks or escapes it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNewsHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String)
            ' Forwards to the full overload with Nothing as userState.
            Me.GetNewsHTMLAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNewsHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal userState As Object)
            ' Lazy one-time creation of the GetNewsHTML completion delegate, reused on later
            ' calls.
            If (Me.GetNewsHTMLOperationCompleted Is Nothing) Then
                Me.GetNewsHTMLOperationCompleted = AddressOf Me.OnGetNewsHTMLOperationCompleted
            End If
            ' Same three arguments in the same order as the blocking GetNewsHTML, plus the stored
            ' callback and the caller's userState.
            Me.InvokeAsync("GetNewsHTML", New Object() {Username, Password, UserID}, Me.GetNewsHTMLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the finished GetNewsHTML call into a GetNewsHTMLCompleted event.
        ''' </summary>
        Private Sub OnGetNewsHTMLOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the fetched HTML or the error is dropped.
            If (Not (Me.GetNewsHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed back unchanged, so concurrent fetches can be matched to
                ' their callers.
                RaiseEvent GetNewsHTMLCompleted(Me, New GetNewsHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebSearchGridKeyLocation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebSearchGridKeyLocation(ByVal UserID As Integer) As Integer
            ' Only UserID is sent, with no Username or Password, so this request carries no
            ' credentials in its body.
            Dim results() As Object = Me.Invoke("GetWebSearchGridKeyLocation", New Object() {UserID})
            ' With Option Strict Off, CType converts the Object reply to Integer at run time. If
            ' results(0) were Nothing, the result would be 0 rather than an exception.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetWebSearchGridKeyLocationAsync(ByVal UserID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetWebSearchGridKeyLocationAsync(UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetWebSearchGridKeyLocationAsync(ByVal UserID As Integer, ByVal userState As Object)
            ' Creates the completion delegate once and reuses it for every later async call of
            ' this operation.
            If (Me.GetWebSearchGridKeyLocationOperationCompleted Is Nothing) Then
                Me.GetWebSearchGridKeyLocationOperationCompleted = AddressOf Me.OnGetWebSearchGridKeyLocationOperationCompleted
            End If
            ' The single-element argument array matches the one-parameter blocking call.
            Me.InvokeAsync("GetWebSearchGridKeyLocation", New Object() {UserID}, Me.GetWebSearchGridKeyLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished call into a GetWebSearchGridKeyLocationCompleted event.
        ''' </summary>
        Private Sub OnGetWebSearchGridKeyLocationOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the returned integer is discarded.
            If (Not (Me.GetWebSearchGridKeyLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The integer result stays inside invokeArgs.Results and is handed to the typed
                ' event args as is.
                RaiseEvent GetWebSearchGridKeyLocationCompleted(Me, New GetWebSearchGridKeyLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOldAndNewRateComparisons", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOldAndNewRateComparisons(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date) As System.Data.DataSet
            ' DateFrom and DateTo are serialized as XML date-time values. Nothing here checks that
            ' DateFrom comes before DateTo; any range rule is left to the server.
            Dim results() As Object = Me.Invoke("GetOldAndNewRateComparisons", New Object() {Username, Password, UserID, DateFrom, DateTo})
            ' The DataSet is rebuilt from the response XML. A Nothing element yields Nothing, so
            ' callers should check it before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOldAndNewRateComparisonsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date)
            ' Forwards with Nothing as userState.
            Me.GetOldAndNewRateComparisonsAsync(Username, Password, UserID, DateFrom, DateTo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOldAndNewRateComparisonsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal userState As Object)
            ' One-time setup of the completion delegate for rate comparisons.
            If (Me.GetOldAndNewRateComparisonsOperationCompleted Is Nothing) Then
                Me.GetOldAndNewRateComparisonsOperationCompleted = AddressOf Me.OnGetOldAndNewRateComparisonsOperationCompleted
            End If
            ' The five arguments go in the same order as the blocking version, so a date range
            ' sent async and sync produces the same request.
            Me.InvokeAsync("GetOldAndNewRateComparisons", New Object() {Username, Password, UserID, DateFrom, DateTo}, Me.GetOldAndNewRateComparisonsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished rate-comparison call into its Completed event.
        ''' </summary>
        Private Sub OnGetOldAndNewRateComparisonsOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the returned DataSet or the fault is dropped.
            If (Not (Me.GetOldAndNewRateComparisonsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet is still inside Results; reading it is left to the typed event args
                ' and the handler.
                RaiseEvent GetOldAndNewRateComparisonsCompleted(Me, New GetOldAndNewRateComparisonsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetChargeTaxOnSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetChargeTaxOnSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As sApplyTaxTo
            ' BookingID selects one booking's tax settings, and the reply is deserialized into an
            ' sApplyTaxTo object.
            Dim results() As Object = Me.Invoke("GetChargeTaxOnSettings", New Object() {Username, Password, UserID, BookingID})
            ' The cast expects the deserialized element to be an sApplyTaxTo. Anything else would
            ' fail at run time, because Option Strict Off defers the check.
            Return CType(results(0),sApplyTaxTo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetChargeTaxOnSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetChargeTaxOnSettingsAsync(Username, Password, UserID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetChargeTaxOnSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate for this operation.
            If (Me.GetChargeTaxOnSettingsOperationCompleted Is Nothing) Then
                Me.GetChargeTaxOnSettingsOperationCompleted = AddressOf Me.OnGetChargeTaxOnSettingsOperationCompleted
            End If
            ' Same four arguments as the blocking version, in the same order.
            Me.InvokeAsync("GetChargeTaxOnSettings", New Object() {Username, Password, UserID, BookingID}, Me.GetChargeTaxOnSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished call into a GetChargeTaxOnSettingsCompleted event.
        ''' </summary>
        Private Sub OnGetChargeTaxOnSettingsOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the settings object or the error is lost.
            If (Not (Me.GetChargeTaxOnSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is returned unchanged, so a reply can be matched to the booking that
                ' asked for it.
                RaiseEvent GetChargeTaxOnSettingsCompleted(Me, New GetChargeTaxOnSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveChargeTaxOnSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveChargeTaxOnSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal S As sApplyTaxTo) As String
            ' S is serialized in full into the request. A value returned by GetChargeTaxOnSettings
            ' has the same type, so it can be edited and passed back here in one round trip.
            Dim results() As Object = Me.Invoke("SaveChargeTaxOnSettings", New Object() {Username, Password, UserID, BookingID, S})
            ' The server's reply is a single string. How success or failure is encoded in it is
            ' decided by the server, not checked here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveChargeTaxOnSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal S As sApplyTaxTo)
            ' Forwards with Nothing as userState.
            Me.SaveChargeTaxOnSettingsAsync(Username, Password, UserID, BookingID, S, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveChargeTaxOnSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal S As sApplyTaxTo, ByVal userState As Object)
            ' Creates the completion delegate for this operation once and keeps it in its field.
            If (Me.SaveChargeTaxOnSettingsOperationCompleted Is Nothing) Then
                Me.SaveChargeTaxOnSettingsOperationCompleted = AddressOf Me.OnSaveChargeTaxOnSettingsOperationCompleted
            End If
            ' BookingID and S travel together, so the settings in S apply to the booking named by
            ' BookingID.
            Me.InvokeAsync("SaveChargeTaxOnSettings", New Object() {Username, Password, UserID, BookingID, S}, Me.SaveChargeTaxOnSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished save into a SaveChargeTaxOnSettingsCompleted event.
        ''' </summary>
        Private Sub OnSaveChargeTaxOnSettingsOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, a failed save produces no visible error.
            If (Not (Me.SaveChargeTaxOnSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is passed through, so handlers must inspect it to learn whether the save
                ' worked.
                RaiseEvent SaveChargeTaxOnSettingsCompleted(Me, New SaveChargeTaxOnSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavepricingUpgradeReport", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavepricingUpgradeReport(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The whole DataSet, with every table and row, is serialized into one request, so
            ' request size grows with the contents of ds.
            Dim results() As Object = Me.Invoke("SavepricingUpgradeReport", New Object() {Username, Password, UserID, ds})
            ' The reply is a single string from the server.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SavepricingUpgradeReportAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.SavepricingUpgradeReportAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SavepricingUpgradeReportAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' One-time delegate setup shared by every later async call of this operation.
            If (Me.SavepricingUpgradeReportOperationCompleted Is Nothing) Then
                Me.SavepricingUpgradeReportOperationCompleted = AddressOf Me.OnSavepricingUpgradeReportOperationCompleted
            End If
            ' Same four arguments as the blocking version, including the full DataSet.
            Me.InvokeAsync("SavepricingUpgradeReport", New Object() {Username, Password, UserID, ds}, Me.SavepricingUpgradeReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished upload into its Completed event.
        ''' </summary>
        Private Sub OnSavepricingUpgradeReportOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the reply or error from the upload is discarded.
            If (Not (Me.SavepricingUpgradeReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion args keep the raw Results array for the typed args to unpack.
                RaiseEvent SavepricingUpgradeReportCompleted(Me, New SavepricingUpgradeReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingRateDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingRateDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As sBookingRateDetails
            ' Same four-argument shape as GetChargeTaxOnSettings, but the reply is deserialized
            ' into an sBookingRateDetails for the booking.
            Dim results() As Object = Me.Invoke("GetBookingRateDetails", New Object() {Username, Password, UserID, BookingID})
            ' As with the other typed replies, the run-time cast relies on the response element
            ' deserializing to sBookingRateDetails.
            Return CType(results(0),sBookingRateDetails)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBookingRateDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetBookingRateDetailsAsync(Username, Password, UserID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBookingRateDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' Lazy delegate creation, done once per proxy instance.
            If (Me.GetBookingRateDetailsOperationCompleted Is Nothing) Then
                Me.GetBookingRateDetailsOperationCompleted = AddressOf Me.OnGetBookingRateDetailsOperationCompleted
            End If
            ' Same arguments and order as the blocking call.
            Me.InvokeAsync("GetBookingRateDetails", New Object() {Username, Password, UserID, BookingID}, Me.GetBookingRateDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished call into a GetBookingRateDetailsCompleted event.
        ''' </summary>
        Private Sub OnGetBookingRateDetailsOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the details object is dropped.
            If (Not (Me.GetBookingRateDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the results together with the error and cancellation
                ' state of this call.
                RaiseEvent GetBookingRateDetailsCompleted(Me, New GetBookingRateDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/RecalculateBaseBookingFee", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RecalculateBaseBookingFee(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer) As Decimal
            ' The fee comes back as a Decimal, which keeps money amounts exact. For example, 0.1 +
            ' 0.2 stays exactly 0.3 instead of a binary floating-point approximation.
            Dim results() As Object = Me.Invoke("RecalculateBaseBookingFee", New Object() {Username, Password, UserID, BookingID})
            ' If results(0) were Nothing, CType would give 0, so a zero fee and a missing value
            ' would look the same to the caller.
            Return CType(results(0),Decimal)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RecalculateBaseBookingFeeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer)
            ' Forwards with Nothing as userState.
            Me.RecalculateBaseBookingFeeAsync(Username, Password, UserID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecalculateBaseBookingFeeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' One-time setup of the completion delegate for the fee recalculation.
            If (Me.RecalculateBaseBookingFeeOperationCompleted Is Nothing) Then
                Me.RecalculateBaseBookingFeeOperationCompleted = AddressOf Me.OnRecalculateBaseBookingFeeOperationCompleted
            End If
            ' Same four arguments as the blocking version.
            Me.InvokeAsync("RecalculateBaseBookingFee", New Object() {Username, Password, UserID, BookingID}, Me.RecalculateBaseBookingFeeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished recalculation into its Completed event.
        ''' </summary>
        Private Sub OnRecalculateBaseBookingFeeOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the recalculated fee is discarded.
            If (Not (Me.RecalculateBaseBookingFeeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Decimal result stays boxed in Results until the typed args unpack it.
                RaiseEvent RecalculateBaseBookingFeeCompleted(Me, New RecalculateBaseBookingFeeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CalculateCreditCardBookingFee", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalculateCreditCardBookingFee(ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal Amount As Decimal) As Decimal
            ' Like GetWebSearchGridKeyLocation, this call sends no Username or Password. Amount
            ' goes out as a Decimal and the fee returns as a Decimal, with the relation between
            ' them computed by the server.
            Dim results() As Object = Me.Invoke("CalculateCreditCardBookingFee", New Object() {UserID, PropertyID, Amount})
            ' The Decimal cast follows the same rule as the other numeric replies: a Nothing
            ' element would become 0.
            Return CType(results(0),Decimal)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalculateCreditCardBookingFeeAsync(ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal Amount As Decimal)
            ' Forwards with Nothing as userState.
            Me.CalculateCreditCardBookingFeeAsync(UserID, PropertyID, Amount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalculateCreditCardBookingFeeAsync(ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal Amount As Decimal, ByVal userState As Object)
            ' Creates the completion delegate once and reuses it afterwards.
            If (Me.CalculateCreditCardBookingFeeOperationCompleted Is Nothing) Then
                Me.CalculateCreditCardBookingFeeOperationCompleted = AddressOf Me.OnCalculateCreditCardBookingFeeOperationCompleted
            End If
            ' The three-element array matches the blocking call: UserID, PropertyID, Amount.
            Me.InvokeAsync("CalculateCreditCardBookingFee", New Object() {UserID, PropertyID, Amount}, Me.CalculateCreditCardBookingFeeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished fee calculation into its Completed event.
        ''' </summary>
        Private Sub OnCalculateCreditCardBookingFeeOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the computed fee is lost.
            If (Not (Me.CalculateCreditCardBookingFeeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a caller that requests fees for several amounts at once tell the
                ' replies apart.
                RaiseEvent CalculateCreditCardBookingFeeCompleted(Me, New CalculateCreditCardBookingFeeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBaseRateExTaxFromTotalIncTax", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBaseRateExTaxFromTotalIncTax(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal TotalAmountIncTaxRequired As Decimal) As Decimal
            ' TotalAmountIncTaxRequired is the desired amount including tax. The base amount
            ' before tax is worked out on the server, and this proxy only forwards the six
            ' arguments in order.
            Dim results() As Object = Me.Invoke("GetBaseRateExTaxFromTotalIncTax", New Object() {Username, Password, UserID, PropertyID, BookingID, TotalAmountIncTaxRequired})
            ' The base rate comes back as a Decimal, converted the same way as the other numeric
            ' replies.
            Return CType(results(0),Decimal)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBaseRateExTaxFromTotalIncTaxAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal TotalAmountIncTaxRequired As Decimal)
            ' Forwards with Nothing as userState.
            Me.GetBaseRateExTaxFromTotalIncTaxAsync(Username, Password, UserID, PropertyID, BookingID, TotalAmountIncTaxRequired, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBaseRateExTaxFromTotalIncTaxAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal TotalAmountIncTaxRequired As Decimal, ByVal userState As Object)
            ' Lazy one-time setup of this operation's completion delegate.
            If (Me.GetBaseRateExTaxFromTotalIncTaxOperationCompleted Is Nothing) Then
                Me.GetBaseRateExTaxFromTotalIncTaxOperationCompleted = AddressOf Me.OnGetBaseRateExTaxFromTotalIncTaxOperationCompleted
            End If
            ' Same six arguments in the same order as the blocking version.
            Me.InvokeAsync("GetBaseRateExTaxFromTotalIncTax", New Object() {Username, Password, UserID, PropertyID, BookingID, TotalAmountIncTaxRequired}, Me.GetBaseRateExTaxFromTotalIncTaxOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished back-calculation into its Completed event.
        ''' </summary>
        Private Sub OnGetBaseRateExTaxFromTotalIncTaxOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the computed base rate is discarded.
            If (Not (Me.GetBaseRateExTaxFromTotalIncTaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on, so handlers can tell a failed calculation
                ' from a zero result.
                RaiseEvent GetBaseRateExTaxFromTotalIncTaxCompleted(Me, New GetBaseRateExTaxFromTotalIncTaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SendGuestConfirmation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendGuestConfirmation(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ConfirmationType As enumEmailConfirmationType, ByVal GuestEmailAddress As String, ByVal CopyEmailToMC As Boolean, ByVal Preview As Boolean, ByVal UseTemplateID As Integer) As String
            ' ConfirmationType is serialized by the XML serializer as the enum member's name.
            ' Preview, CopyEmailToMC and UseTemplateID go as plain values, and all nine arguments
            ' must keep this order.
            Dim results() As Object = Me.Invoke("SendGuestConfirmation", New Object() {Username, Password, UserID, BookingID, ConfirmationType, GuestEmailAddress, CopyEmailToMC, Preview, UseTemplateID})
            ' The reply is a single string whose content is set by the server.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendGuestConfirmationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ConfirmationType As enumEmailConfirmationType, ByVal GuestEmailAddress As String, ByVal CopyEmailToMC As Boolean, ByVal Preview As Boolean, ByVal UseTemplateID As Integer)
            ' Forwards with Nothing as userState.
            Me.SendGuestConfirmationAsync(Username, Password, UserID, BookingID, ConfirmationType, GuestEmailAddress, CopyEmailToMC, Preview, UseTemplateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendGuestConfirmationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal ConfirmationType As enumEmailConfirmationType, ByVal GuestEmailAddress As String, ByVal CopyEmailToMC As Boolean, ByVal Preview As Boolean, ByVal UseTemplateID As Integer, ByVal userState As Object)
            ' One-time creation of the completion delegate for sending confirmations.
            If (Me.SendGuestConfirmationOperationCompleted Is Nothing) Then
                Me.SendGuestConfirmationOperationCompleted = AddressOf Me.OnSendGuestConfirmationOperationCompleted
            End If
            ' Same nine arguments as the blocking version. The outcome is delivered only through
            ' the stored delegate, not returned here.
            Me.InvokeAsync("SendGuestConfirmation", New Object() {Username, Password, UserID, BookingID, ConfirmationType, GuestEmailAddress, CopyEmailToMC, Preview, UseTemplateID}, Me.SendGuestConfirmationOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
