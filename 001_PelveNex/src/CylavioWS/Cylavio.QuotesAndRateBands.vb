' Client-side proxy operations that call a remote SOAP web service for quotes, booking and
' rate-band date clash checks, and rate-band and property-rate assignments, each offered as a
' blocking call and as an event-based asynchronous call. The blocking function passes its
' arguments to the base class Invoke, which sends them as a wrapped document-literal request and
' returns the decoded reply values, of which only the first is used. Every asynchronous pair
' funnels into one overload that creates its completion callback once, starts InvokeAsync and
' returns straight away. When the reply arrives, a private handler repackages it into a typed
' event argument and raises the matching Completed event. The callback fields and events are
' per-instance state shared between an operation's asynchronous overload and its handler, so a
' caller must attach to the event before the call completes to receive the result.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQuotesOrPendingAgentBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuotesOrPendingAgentBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer, ByVal Options As eGetQuotesType) As System.Data.DataSet
            ' Invoke finds the public method of this class whose name equals the string, reads its
            ' SOAP attribute and parameter list, and serialises the array elements in that order.
            ' The string must therefore stay equal to the method name, and the array must keep the
            ' signature's order. A SOAP fault from the server surfaces here as a SoapException,
            ' and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("GetQuotesOrPendingAgentBookings", New Object() {Username, Password, UserID, FromDate, ToDate, QuoteID, Options})
            ' The reply is decoded into an object array with the return value first. If that
            ' element is Nothing the caller gets Nothing, so check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetQuotesOrPendingAgentBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer, ByVal Options As eGetQuotesType)
            ' Passing Nothing as user state means the completed event cannot tell this call apart
            ' from other pending calls of the same operation. Use the longer overload with a
            ' distinct token when several are in flight; the same token also lets the base class
            ' CancelAsync target just that call.
            Me.GetQuotesOrPendingAgentBookingsAsync(Username, Password, UserID, FromDate, ToDate, QuoteID, Options, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetQuotesOrPendingAgentBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer, ByVal Options As eGetQuotesType, ByVal userState As Object)
            ' The completion callback is built on first asynchronous use and then reused by later
            ' calls on this proxy instance, so repeated calls share one delegate instead of
            ' allocating a new one each time.
            If (Me.GetQuotesOrPendingAgentBookingsOperationCompleted Is Nothing) Then
                Me.GetQuotesOrPendingAgentBookingsOperationCompleted = AddressOf Me.OnGetQuotesOrPendingAgentBookingsOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background. The callback
            ' is posted through the synchronisation context captured at this point, so when
            ' started from a UI thread the handler below runs back on that thread. The argument
            ' array must mirror the one in the blocking method.
            Me.InvokeAsync("GetQuotesOrPendingAgentBookings", New Object() {Username, Password, UserID, FromDate, ToDate, QuoteID, Options}, Me.GetQuotesOrPendingAgentBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQuotesOrPendingAgentBookingsOperationCompleted(ByVal arg As Object)
            ' Tests the hidden backing field of the event, which is Nothing when no handler is
            ' attached. In that case the reply, including any error it carries, goes nowhere.
            If (Not (Me.GetQuotesOrPendingAgentBookingsCompletedEvent) Is Nothing) Then
                ' The base class hands an InvokeCompletedEventArgs to this callback, carrying the
                ' decoded reply array, the exception if the call failed, the cancellation flag and
                ' the token given as userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should test Error and Cancelled before using the result, because a
                ' failed or cancelled call has no decoded reply to read.
                RaiseEvent GetQuotesOrPendingAgentBookingsCompleted(Me, New GetQuotesOrPendingAgentBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetSavedQuotes", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSavedQuotes(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer) As System.Data.DataSet
            ' Takes the same argument set as the quotes-or-bookings call, minus the options value.
            ' FromDate and ToDate travel as xs:dateTime, so their DateTime Kind affects whether a
            ' time zone offset is written.
            Dim results() As Object = Me.Invoke("GetSavedQuotes", New Object() {Username, Password, UserID, FromDate, ToDate, QuoteID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSavedQuotesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer)
            ' Without a user state, overlapping GetSavedQuotes calls raise indistinguishable
            ' completion events.
            Me.GetSavedQuotesAsync(Username, Password, UserID, FromDate, ToDate, QuoteID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSavedQuotesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal QuoteID As Integer, ByVal userState As Object)
            If (Me.GetSavedQuotesOperationCompleted Is Nothing) Then
                Me.GetSavedQuotesOperationCompleted = AddressOf Me.OnGetSavedQuotesOperationCompleted
            End If
            ' This operation has its own callback field, separate from every other operation's, so
            ' a completion is routed only to this operation's event.
            Me.InvokeAsync("GetSavedQuotes", New Object() {Username, Password, UserID, FromDate, ToDate, QuoteID}, Me.GetSavedQuotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSavedQuotesOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed when the saved-quotes reply arrives, the DataSet is
            ' dropped.
            If (Not (Me.GetSavedQuotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSavedQuotesCompleted(Me, New GetSavedQuotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveQuotes", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuotes(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal dsQuotes As System.Data.DataSet) As String
            ' The DataSet is serialised with its schema and current rows at the moment of this
            ' call, so rows changed afterwards are not part of the request.
            Dim results() As Object = Me.Invoke("SaveQuotes", New Object() {Username, Password, UserID, dsQuotes})
            ' The reply is a single string; if the response carried no value, CType leaves
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveQuotesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal dsQuotes As System.Data.DataSet)
            ' Forwards with Nothing as the token; use the longer overload to match replies when
            ' saving several DataSets concurrently.
            Me.SaveQuotesAsync(Username, Password, UserID, dsQuotes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveQuotesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal dsQuotes As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveQuotesOperationCompleted Is Nothing) Then
                Me.SaveQuotesOperationCompleted = AddressOf Me.OnSaveQuotesOperationCompleted
            End If
            ' The DataSet reference is placed in the argument array and is written out by the base
            ' class as part of the asynchronous request.
            Me.InvokeAsync("SaveQuotes", New Object() {Username, Password, UserID, dsQuotes}, Me.SaveQuotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveQuotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveQuotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' SaveQuotesCompletedEventArgs receives the raw reply array; the string result
                ' sits in its first element.
                RaiseEvent SaveQuotesCompleted(Me, New SaveQuotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveQuote", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuote(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal QuoteID As Integer, ByVal Name As String, ByVal Email As String, ByVal Telephone As String, ByVal QuoteType As Integer) As String
            ' Sends eight values in declared order. QuoteID and QuoteType go as integers and the
            ' three contact fields as strings; Name, Email and Telephone are all strings, so
            ' swapping two of them compiles but sends the wrong data.
            Dim results() As Object = Me.Invoke("SaveQuote", New Object() {Username, Password, UserID, QuoteID, Name, Email, Telephone, QuoteType})
            ' A reply without a value yields Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveQuoteAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal QuoteID As Integer, ByVal Name As String, ByVal Email As String, ByVal Telephone As String, ByVal QuoteType As Integer)
            ' Forwards with Nothing as the token, keeping every contact argument in the same
            ' position.
            Me.SaveQuoteAsync(Username, Password, UserID, QuoteID, Name, Email, Telephone, QuoteType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveQuoteAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As String, ByVal QuoteID As Integer, ByVal Name As String, ByVal Email As String, ByVal Telephone As String, ByVal QuoteType As Integer, ByVal userState As Object)
            If (Me.SaveQuoteOperationCompleted Is Nothing) Then
                Me.SaveQuoteOperationCompleted = AddressOf Me.OnSaveQuoteOperationCompleted
            End If
            ' The argument array must list the contact fields in the same order as the blocking
            ' SaveQuote.
            Me.InvokeAsync("SaveQuote", New Object() {Username, Password, UserID, QuoteID, Name, Email, Telephone, QuoteType}, Me.SaveQuoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveQuoteOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the save result string is discarded once the call completes.
            If (Not (Me.SaveQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveQuoteCompleted(Me, New SaveQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/BookingDatesClash", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BookingDatesClash(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal TestDF As Date, ByVal TestDT As Date, ByVal BookingID As Integer) As Boolean
            ' Unlike the quote operations, UserID here is an Integer, so the same caller identity
            ' is passed as a number. Changing either declared type changes the XML element type
            ' the server receives.
            Dim results() As Object = Me.Invoke("BookingDatesClash", New Object() {UserName, Password, UserID, PropertyID, TestDF, TestDT, BookingID})
            ' CType of Nothing to Boolean yields False. For example, a reply holding True returns
            ' True, while an absent value would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BookingDatesClashAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal TestDF As Date, ByVal TestDT As Date, ByVal BookingID As Integer)
            ' Forwards with Nothing as the token, so a handler cannot tell which date range a
            ' given answer belongs to.
            Me.BookingDatesClashAsync(UserName, Password, UserID, PropertyID, TestDF, TestDT, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BookingDatesClashAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal TestDF As Date, ByVal TestDT As Date, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.BookingDatesClashOperationCompleted Is Nothing) Then
                Me.BookingDatesClashOperationCompleted = AddressOf Me.OnBookingDatesClashOperationCompleted
            End If
            ' The reply can arrive after the caller has changed the dates being tested. Passing
            ' the tested range or BookingID as userState lets the handler check that the answer is
            ' still current.
            Me.InvokeAsync("BookingDatesClash", New Object() {UserName, Password, UserID, PropertyID, TestDF, TestDT, BookingID}, Me.BookingDatesClashOperationCompleted, userState)
        End Sub
        
        Private Sub OnBookingDatesClashOperationCompleted(ByVal arg As Object)
            If (Not (Me.BookingDatesClashCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer travels inside the reply array handed to
                ' BookingDatesClashCompletedEventArgs.
                RaiseEvent BookingDatesClashCompleted(Me, New BookingDatesClashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/RateBandClash", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RateBandClash(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal RateSetID As Integer, ByVal TestDF As Date, ByVal TestDT As Date, ByVal RateBandID As Integer) As Boolean
            ' Same shape as BookingDatesClash, but scoped by RateSetID and RateBandID instead of
            ' PropertyID and BookingID. TestDF and TestDT are both Date, so the compiler cannot
            ' catch them being swapped.
            Dim results() As Object = Me.Invoke("RateBandClash", New Object() {UserName, Password, UserID, RateSetID, TestDF, TestDT, RateBandID})
            ' As with the booking check, a missing value becomes False through CType,
            ' indistinguishable from a real negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RateBandClashAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal RateSetID As Integer, ByVal TestDF As Date, ByVal TestDT As Date, ByVal RateBandID As Integer)
            ' Forwards with Nothing as the token; overlapping rate band checks then share one
            ' untagged event stream.
            Me.RateBandClashAsync(UserName, Password, UserID, RateSetID, TestDF, TestDT, RateBandID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RateBandClashAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal RateSetID As Integer, ByVal TestDF As Date, ByVal TestDT As Date, ByVal RateBandID As Integer, ByVal userState As Object)
            If (Me.RateBandClashOperationCompleted Is Nothing) Then
                Me.RateBandClashOperationCompleted = AddressOf Me.OnRateBandClashOperationCompleted
            End If
            ' Argument order is the same as in the blocking RateBandClash, including the two dates
            ' in from-then-to order.
            Me.InvokeAsync("RateBandClash", New Object() {UserName, Password, UserID, RateSetID, TestDF, TestDT, RateBandID}, Me.RateBandClashOperationCompleted, userState)
        End Sub
        
        Private Sub OnRateBandClashOperationCompleted(ByVal arg As Object)
            ' No subscriber means the clash answer for this rate band is lost.
            If (Not (Me.RateBandClashCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RateBandClashCompleted(Me, New RateBandClashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCConvertOldRateBands", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCConvertOldRateBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As String
            ' Only the credentials and MCUserID are sent; the returned string is the only feedback
            ' the call gives.
            Dim results() As Object = Me.Invoke("MCConvertOldRateBands", New Object() {Username, Password, MCUserID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MCConvertOldRateBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Forwards with Nothing as the token.
            Me.MCConvertOldRateBandsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MCConvertOldRateBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.MCConvertOldRateBandsOperationCompleted Is Nothing) Then
                Me.MCConvertOldRateBandsOperationCompleted = AddressOf Me.OnMCConvertOldRateBandsOperationCompleted
            End If
            ' Like the other operations, this starts the request in the background; the conversion
            ' result arrives only through the completed event.
            Me.InvokeAsync("MCConvertOldRateBands", New Object() {Username, Password, MCUserID}, Me.MCConvertOldRateBandsOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCConvertOldRateBandsOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the string result and any error from the conversion go
            ' unobserved.
            If (Not (Me.MCConvertOldRateBandsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCConvertOldRateBandsCompleted(Me, New MCConvertOldRateBandsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCPropertyRatesAssignment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCPropertyRatesAssignment(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Takes the same three values as the conversion call but returns a DataSet instead of
            ' a status string.
            Dim results() As Object = Me.Invoke("GetMCPropertyRatesAssignment", New Object() {Username, Password, MCUserID})
            ' Nothing is returned when the reply holds no DataSet, so callers should test before
            ' touching Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMCPropertyRatesAssignmentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Forwards with Nothing as the token.
            Me.GetMCPropertyRatesAssignmentAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMCPropertyRatesAssignmentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetMCPropertyRatesAssignmentOperationCompleted Is Nothing) Then
                Me.GetMCPropertyRatesAssignmentOperationCompleted = AddressOf Me.OnGetMCPropertyRatesAssignmentOperationCompleted
            End If
            ' The reply DataSet reaches the caller only through the completed event raised by the
            ' handler below.
            Me.InvokeAsync("GetMCPropertyRatesAssignment", New Object() {Username, Password, MCUserID}, Me.GetMCPropertyRatesAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCPropertyRatesAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCPropertyRatesAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded DataSet is carried in the reply array passed to
                ' GetMCPropertyRatesAssignmentCompletedEventArgs.
                RaiseEvent GetMCPropertyRatesAssignmentCompleted(Me, New GetMCPropertyRatesAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveMCPropertyRatesAssignment", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveMCPropertyRatesAssignment(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal RateSetID As Integer) As String
            ' Sends one PropertyID and RateSetID pair per call. The plural operation further down
            ' takes a whole DataSet instead, so bulk changes need one round trip rather than one
            ' per property.
            Dim results() As Object = Me.Invoke("SaveMCPropertyRatesAssignment", New Object() {Username, Password, MCUserID, PropertyID, RateSetID})
            ' The reply string is returned as sent; Nothing if absent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveMCPropertyRatesAssignmentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal RateSetID As Integer)
            ' Forwards with Nothing as the token, which makes concurrent single assignments
            ' indistinguishable in the event.
            Me.SaveMCPropertyRatesAssignmentAsync(Username, Password, MCUserID, PropertyID, RateSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveMCPropertyRatesAssignmentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal RateSetID As Integer, ByVal userState As Object)
            If (Me.SaveMCPropertyRatesAssignmentOperationCompleted Is Nothing) Then
                Me.SaveMCPropertyRatesAssignmentOperationCompleted = AddressOf Me.OnSaveMCPropertyRatesAssignmentOperationCompleted
            End If
            ' PropertyID and RateSetID are both Integer, so keeping their order matching the
            ' blocking method matters; a swap compiles silently.
            Me.InvokeAsync("SaveMCPropertyRatesAssignment", New Object() {Username, Password, MCUserID, PropertyID, RateSetID}, Me.SaveMCPropertyRatesAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveMCPropertyRatesAssignmentOperationCompleted(ByVal arg As Object)
            ' No subscriber means the result of this single assignment is discarded.
            If (Not (Me.SaveMCPropertyRatesAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveMCPropertyRatesAssignmentCompleted(Me, New SaveMCPropertyRatesAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveMCPropertyRatesAssignments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveMCPropertyRatesAssignments(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyRateAssignments As System.Data.DataSet) As String
            ' Sends the DataSet's schema and current rows as one request, so every row present at
            ' this moment is included.
            Dim results() As Object = Me.Invoke("SaveMCPropertyRatesAssignments", New Object() {Username, Password, MCUserID, dsPropertyRateAssignments})
            ' The single string reply covers the whole batch; CType leaves Nothing if no value
            ' came back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveMCPropertyRatesAssignmentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyRateAssignments As System.Data.DataSet)
            ' Forwards with Nothing as the token.
            Me.SaveMCPropertyRatesAssignmentsAsync(Username, Password, MCUserID, dsPropertyRateAssignments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveMCPropertyRatesAssignmentsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsPropertyRateAssignments As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveMCPropertyRatesAssignmentsOperationCompleted Is Nothing) Then
                Me.SaveMCPropertyRatesAssignmentsOperationCompleted = AddressOf Me.OnSaveMCPropertyRatesAssignmentsOperationCompleted
            End If
            ' The DataSet reference goes into the argument array exactly as in the blocking
            ' method.
            Me.InvokeAsync("SaveMCPropertyRatesAssignments", New Object() {Username, Password, MCUserID, dsPropertyRateAssignments}, Me.SaveMCPropertyRatesAssignmentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveMCPropertyRatesAssignmentsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the batch result is dropped.
            If (Not (Me.SaveMCPropertyRatesAssignmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveMCPropertyRatesAssignmentsCompleted(Me, New SaveMCPropertyRatesAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetRateBands", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRateBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer) As System.Data.DataSet
            ' Requests the bands of one RateSetID. MCUserID is sent as an Integer here, unlike the
            ' string UserID of the quote operations.
            Dim results() As Object = Me.Invoke("GetRateBands", New Object() {Username, Password, MCUserID, RateSetID})
            ' Yields Nothing if the reply carried no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRateBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer)
            ' Forwards with Nothing as the token, so replies for different RateSetID values cannot
            ' be told apart unless the longer overload is used.
            Me.GetRateBandsAsync(Username, Password, MCUserID, RateSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRateBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal userState As Object)
            If (Me.GetRateBandsOperationCompleted Is Nothing) Then
                Me.GetRateBandsOperationCompleted = AddressOf Me.OnGetRateBandsOperationCompleted
            End If
            ' The RateSetID is fixed when the call starts; the handler gets no copy of it unless
            ' it is also passed as userState.
            Me.InvokeAsync("GetRateBands", New Object() {Username, Password, MCUserID, RateSetID}, Me.GetRateBandsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRateBandsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the fetched rate bands are discarded.
            If (Not (Me.GetRateBandsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRateBandsCompleted(Me, New GetRateBandsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddRateBand", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddRateBand(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal DateFrom As Date, ByVal dateto As Date, ByVal USRate As Decimal, ByVal DailyRate As Decimal, ByVal MonthlyRate As Decimal, ByVal FloorRate As Decimal, ByVal MinNightsStay As Integer) As Integer
            ' Sends eleven values in order. The four Decimal rates go as xs:decimal, so an amount
            ' such as 125.50 keeps its exact value rather than being rounded through binary
            ' floating point. The four rates share one type, and DateFrom and dateto share
            ' another, so any swap among them compiles unnoticed.
            Dim results() As Object = Me.Invoke("AddRateBand", New Object() {Username, Password, MCUserID, RateSetID, DateFrom, dateto, USRate, DailyRate, MonthlyRate, FloorRate, MinNightsStay})
            ' CType of Nothing to Integer gives 0, so a zero result cannot be told apart from an
            ' absent reply value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddRateBandAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal DateFrom As Date, ByVal dateto As Date, ByVal USRate As Decimal, ByVal DailyRate As Decimal, ByVal MonthlyRate As Decimal, ByVal FloorRate As Decimal, ByVal MinNightsStay As Integer)
            ' Forwards all eleven values with Nothing as the token.
            Me.AddRateBandAsync(Username, Password, MCUserID, RateSetID, DateFrom, dateto, USRate, DailyRate, MonthlyRate, FloorRate, MinNightsStay, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddRateBandAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal DateFrom As Date, ByVal dateto As Date, ByVal USRate As Decimal, ByVal DailyRate As Decimal, ByVal MonthlyRate As Decimal, ByVal FloorRate As Decimal, ByVal MinNightsStay As Integer, ByVal userState As Object)
            If (Me.AddRateBandOperationCompleted Is Nothing) Then
                Me.AddRateBandOperationCompleted = AddressOf Me.OnAddRateBandOperationCompleted
            End If
            ' The argument array must list the four rates in the same positions as in the blocking
            ' AddRateBand.
            Me.InvokeAsync("AddRateBand", New Object() {Username, Password, MCUserID, RateSetID, DateFrom, dateto, USRate, DailyRate, MonthlyRate, FloorRate, MinNightsStay}, Me.AddRateBandOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddRateBandOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the integer result of adding the band is lost.
            If (Not (Me.AddRateBandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The integer result is the first element of the reply array handed to
                ' AddRateBandCompletedEventArgs, alongside the error, cancellation flag and caller
                ' token.
                RaiseEvent AddRateBandCompleted(Me, New AddRateBandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
