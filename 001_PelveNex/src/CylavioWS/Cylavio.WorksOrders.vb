' Wraps a set of remote SOAP operations for quotes, bookings, works orders and escrow so that
' callers can run each one as an ordinary method call. Every operation follows the same path: a
' synchronous function hands its arguments to Invoke and casts the first returned value, an Async
' pair hands the same arguments to InvokeAsync with an optional userState, and a private
' completion handler turns the library's InvokeCompletedEventArgs into an event for that
' operation. Each operation's completion delegate is an instance field, created on the first async
' call and reused after that. The method-name string and the order of each Object array must match
' the SOAP-attributed method, because the base class serializes the request from that method's
' signature. Option Strict Off allows implicit narrowing and late binding in this file, although
' every result cast is written out with CType.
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
        ''' Forwards with a Nothing userState, so the completion event carries no caller token that
        ''' could tell several pending DeleteQuote2 calls apart.
        ''' </summary>
        Public Overloads Sub DeleteQuote2Async(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer)
            Me.DeleteQuote2Async(Username, Password, UserID, PropertyID, QuoteID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once without blocking. The reply comes back later through
        ''' OnDeleteQuote2OperationCompleted and the DeleteQuote2Completed event. userState is
        ''' passed through untouched and returns on the event args, which lets a caller that starts
        ''' several deletes match each result to its request.
        ''' </summary>
        Public Overloads Sub DeleteQuote2Async(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal QuoteID As Integer, ByVal userState As Object)
            ' The delegate is built only on the first async call on this instance and reused by
            ' every later one, so repeated calls do not allocate a new delegate.
            If (Me.DeleteQuote2OperationCompleted Is Nothing) Then
                Me.DeleteQuote2OperationCompleted = AddressOf Me.OnDeleteQuote2OperationCompleted
            End If
            ' InvokeAsync finds the message layout by this exact name, and it serializes the five
            ' values by position. Swapping UserID and PropertyID here would compile cleanly but
            ' send each value under the other's element.
            Me.InvokeAsync("DeleteQuote2", New Object() {Username, Password, UserID, PropertyID, QuoteID}, Me.DeleteQuote2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs as the SendOrPostCallback given to InvokeAsync. It is posted through the
        ''' synchronization context captured when the call began, so in a UI application the
        ''' handlers run on the thread that started the call.
        ''' </summary>
        Private Sub OnDeleteQuote2OperationCompleted(ByVal arg As Object)
            ' DeleteQuote2CompletedEvent is the backing field Visual Basic creates for the
            ' DeleteQuote2Completed event. It is Nothing while no handler is attached, and in that
            ' case the reply, including any error, is dropped silently.
            If (Not (Me.DeleteQuote2CompletedEvent) Is Nothing) Then
                ' On the InvokeAsync path the argument is an InvokeCompletedEventArgs, so this
                ' cast holds for calls started by DeleteQuote2Async.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are into the
                ' operation's own args. After a fault or a cancellation, Error or Cancelled is
                ' set, so handlers should test those before reading any result.
                RaiseEvent DeleteQuote2Completed(Me, New DeleteQuote2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With the wrapped literal binding, the request is one element named after the operation
        ''' in the service namespace, with one child per parameter named exactly like the parameter.
        ''' Renaming a parameter here therefore changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddQuoteOrBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddQuoteOrBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LastModifiedByStaffUserID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal GuestEmail As String, ByVal GuestTelephone As String, ByVal GuestAddress As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal GuestList() As strucGuestList, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Boolean, ByVal BaseRentalAmount As Decimal, ByVal BaseCleaningFeeAmount As Decimal, ByVal BasePoolHeatAmount As Decimal, ByVal BaseBookingFeeAmount As Decimal, ByVal OwnerBooking As Boolean, ByVal AddMandatoryExtras As Boolean, ByVal CreateAsBooking As Boolean, ByVal ForceGrandTotalToAmount As Decimal, ByVal CRSBookingID As Integer, ByVal OldStyleBookingAgentContactID As Integer, ByVal OnlineBooking As Boolean, ByVal dsOptionalExtras As System.Data.DataSet, ByVal NetRentalRate As Decimal, ByVal FloorRate As Decimal, ByVal QuoteAsSuperSiteUserID As Integer, ByVal RateSetOverride As Integer, ByVal Comments As String, ByVal AgentBookingRef As String, ByVal OnlineBookingTotalCharge As Decimal, ByVal UserLBC As String, ByVal IncludeCreditCardCharge As Boolean, ByVal DiscountCode As String, ByVal Tentitive As Boolean, ByVal TentitiveExpireDate As Date, ByVal ForceCalcQuote As Boolean, ByVal AOACategory As Integer) As Integer
            ' Blocks until the reply arrives, and a SOAP fault surfaces as an exception thrown
            ' from Invoke. There are 39 values sent in declaration order, and many neighbours
            ' share a type (the Decimal amounts, the Boolean flags), so a swap in this array
            ' compiles but sends wrong values.
            Dim results() As Object = Me.Invoke("AddQuoteOrBooking", New Object() {Username, Password, UserID, LastModifiedByStaffUserID, PropertyID, GuestName, GuestEmail, GuestTelephone, GuestAddress, GuestList, dteArrive, dteDepart, PoolHeat, BaseRentalAmount, BaseCleaningFeeAmount, BasePoolHeatAmount, BaseBookingFeeAmount, OwnerBooking, AddMandatoryExtras, CreateAsBooking, ForceGrandTotalToAmount, CRSBookingID, OldStyleBookingAgentContactID, OnlineBooking, dsOptionalExtras, NetRentalRate, FloorRate, QuoteAsSuperSiteUserID, RateSetOverride, Comments, AgentBookingRef, OnlineBookingTotalCharge, UserLBC, IncludeCreditCardCharge, DiscountCode, Tentitive, TentitiveExpireDate, ForceCalcQuote, AOACategory})
            ' results(0) is the deserialized return element. Any out values would follow at higher
            ' indexes, but this operation declares none.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Takes the same 39 arguments as AddQuoteOrBooking and forwards them with a Nothing
        ''' userState.
        ''' </summary>
        Public Overloads Sub AddQuoteOrBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LastModifiedByStaffUserID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal GuestEmail As String, ByVal GuestTelephone As String, ByVal GuestAddress As String, ByVal GuestList() As strucGuestList, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Boolean, ByVal BaseRentalAmount As Decimal, ByVal BaseCleaningFeeAmount As Decimal, ByVal BasePoolHeatAmount As Decimal, ByVal BaseBookingFeeAmount As Decimal, ByVal OwnerBooking As Boolean, ByVal AddMandatoryExtras As Boolean, ByVal CreateAsBooking As Boolean, ByVal ForceGrandTotalToAmount As Decimal, ByVal CRSBookingID As Integer, ByVal OldStyleBookingAgentContactID As Integer, ByVal OnlineBooking As Boolean, ByVal dsOptionalExtras As System.Data.DataSet, ByVal NetRentalRate As Decimal, ByVal FloorRate As Decimal, ByVal QuoteAsSuperSiteUserID As Integer, ByVal RateSetOverride As Integer, ByVal Comments As String, ByVal AgentBookingRef As String, ByVal OnlineBookingTotalCharge As Decimal, ByVal UserLBC As String, ByVal IncludeCreditCardCharge As Boolean, ByVal DiscountCode As String, ByVal Tentitive As Boolean, ByVal TentitiveExpireDate As Date, ByVal ForceCalcQuote As Boolean, ByVal AOACategory As Integer)
            Me.AddQuoteOrBookingAsync(Username, Password, UserID, LastModifiedByStaffUserID, PropertyID, GuestName, GuestEmail, GuestTelephone, GuestAddress, GuestList, dteArrive, dteDepart, PoolHeat, BaseRentalAmount, BaseCleaningFeeAmount, BasePoolHeatAmount, BaseBookingFeeAmount, OwnerBooking, AddMandatoryExtras, CreateAsBooking, ForceGrandTotalToAmount, CRSBookingID, OldStyleBookingAgentContactID, OnlineBooking, dsOptionalExtras, NetRentalRate, FloorRate, QuoteAsSuperSiteUserID, RateSetOverride, Comments, AgentBookingRef, OnlineBookingTotalCharge, UserLBC, IncludeCreditCardCharge, DiscountCode, Tentitive, TentitiveExpireDate, ForceCalcQuote, AOACategory, Nothing)
        End Sub
        
        ''' <summary>
        ''' GuestList has no XmlArrayItem attribute here, yet it still serializes as the synchronous
        ''' method declares. InvokeAsync resolves the format by the name AddQuoteOrBooking, not from
        ''' this overload's own attributes.
        ''' </summary>
        Public Overloads Sub AddQuoteOrBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LastModifiedByStaffUserID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal GuestEmail As String, ByVal GuestTelephone As String, ByVal GuestAddress As String, ByVal GuestList() As strucGuestList, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Boolean, ByVal BaseRentalAmount As Decimal, ByVal BaseCleaningFeeAmount As Decimal, ByVal BasePoolHeatAmount As Decimal, ByVal BaseBookingFeeAmount As Decimal, ByVal OwnerBooking As Boolean, ByVal AddMandatoryExtras As Boolean, ByVal CreateAsBooking As Boolean, ByVal ForceGrandTotalToAmount As Decimal, ByVal CRSBookingID As Integer, ByVal OldStyleBookingAgentContactID As Integer, ByVal OnlineBooking As Boolean, ByVal dsOptionalExtras As System.Data.DataSet, ByVal NetRentalRate As Decimal, ByVal FloorRate As Decimal, ByVal QuoteAsSuperSiteUserID As Integer, ByVal RateSetOverride As Integer, ByVal Comments As String, ByVal AgentBookingRef As String, ByVal OnlineBookingTotalCharge As Decimal, ByVal UserLBC As String, ByVal IncludeCreditCardCharge As Boolean, ByVal DiscountCode As String, ByVal Tentitive As Boolean, ByVal TentitiveExpireDate As Date, ByVal ForceCalcQuote As Boolean, ByVal AOACategory As Integer, ByVal userState As Object)
            ' This delegate is created only once, so every pending AddQuoteOrBooking call on this
            ' instance completes through the same handler and is told apart only by userState.
            If (Me.AddQuoteOrBookingOperationCompleted Is Nothing) Then
                Me.AddQuoteOrBookingOperationCompleted = AddressOf Me.OnAddQuoteOrBookingOperationCompleted
            End If
            ' This array must keep the same order as the one in AddQuoteOrBooking. If a parameter
            ' is added to the synchronous signature, both arrays and both Async overloads need the
            ' same change, or the async request will no longer line up with the message layout.
            Me.InvokeAsync("AddQuoteOrBooking", New Object() {Username, Password, UserID, LastModifiedByStaffUserID, PropertyID, GuestName, GuestEmail, GuestTelephone, GuestAddress, GuestList, dteArrive, dteDepart, PoolHeat, BaseRentalAmount, BaseCleaningFeeAmount, BasePoolHeatAmount, BaseBookingFeeAmount, OwnerBooking, AddMandatoryExtras, CreateAsBooking, ForceGrandTotalToAmount, CRSBookingID, OldStyleBookingAgentContactID, OnlineBooking, dsOptionalExtras, NetRentalRate, FloorRate, QuoteAsSuperSiteUserID, RateSetOverride, Comments, AgentBookingRef, OnlineBookingTotalCharge, UserLBC, IncludeCreditCardCharge, DiscountCode, Tentitive, TentitiveExpireDate, ForceCalcQuote, AOACategory}, Me.AddQuoteOrBookingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives every AddQuoteOrBooking completion on this instance, whether the call
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnAddQuoteOrBookingOperationCompleted(ByVal arg As Object)
            ' Testing for handlers first skips building the event args when no one is listening.
            If (Not (Me.AddQuoteOrBookingCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always supplying InvokeCompletedEventArgs to its
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success, the Integer the service returned sits boxed inside
                ' invokeArgs.Results, which is passed along unchanged.
                RaiseEvent AddQuoteOrBookingCompleted(Me, New AddQuoteOrBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same wrapped literal binding. Unlike the other operations here, the request
        ''' carries only MCUserID and has no Username or Password element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ProcessAllBack2BacksTemp", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessAllBack2BacksTemp(ByVal MCUserID As Integer) As String
            ' Blocks the calling thread until the service finishes. No timeout is set here, so the
            ' client's Timeout property decides how long it may wait.
            Dim results() As Object = Me.Invoke("ProcessAllBack2BacksTemp", New Object() {MCUserID})
            ' A nil return element casts to Nothing, so callers should handle Nothing as well as
            ' any string the service returns.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ProcessAllBack2BacksTempAsync(ByVal MCUserID As Integer)
            Me.ProcessAllBack2BacksTempAsync(MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through ProcessAllBack2BacksTempCompleted. Until that event
        ''' fires, the caller has no result string.
        ''' </summary>
        Public Overloads Sub ProcessAllBack2BacksTempAsync(ByVal MCUserID As Integer, ByVal userState As Object)
            ' The delegate is created once on the first async call and kept for every later call
            ' on this instance.
            If (Me.ProcessAllBack2BacksTempOperationCompleted Is Nothing) Then
                Me.ProcessAllBack2BacksTempOperationCompleted = AddressOf Me.OnProcessAllBack2BacksTempOperationCompleted
            End If
            ' The single MCUserID value is the whole request body apart from the wrapper element.
            Me.InvokeAsync("ProcessAllBack2BacksTemp", New Object() {MCUserID}, Me.ProcessAllBack2BacksTempOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProcessAllBack2BacksTempCompleted only if a handler is attached. Otherwise the
        ''' result and any error are discarded.
        ''' </summary>
        Private Sub OnProcessAllBack2BacksTempOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProcessAllBack2BacksTempCompletedEvent) Is Nothing) Then
                ' Converts the generic callback argument into the library's completion args before
                ' wrapping them.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result, the error, the cancelled flag and the caller's userState
                ' travel together into the event args.
                RaiseEvent ProcessAllBack2BacksTempCompleted(Me, New ProcessAllBack2BacksTempCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Complete and VisibleToOwner are sent as Integer values, not Boolean, so whatever codes
        ''' the caller passes reach the service without any check in this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddWorksOrder", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddWorksOrder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal Subject As String, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal OwnerComments As String, ByVal MCComments As String, ByVal Complete As Integer, ByVal VisibleToOwner As Integer) As Integer
            ' The twelve values are serialized in this order and must track the parameter list
            ' above one for one.
            Dim results() As Object = Me.Invoke("AddWorksOrder", New Object() {Username, Password, UserID, StaffID, PropertyID, Subject, DateFrom, DateTo, OwnerComments, MCComments, Complete, VisibleToOwner})
            ' The Integer in results(0) is returned exactly as the service sent it, with no
            ' checking of its value here.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddWorksOrderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal Subject As String, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal OwnerComments As String, ByVal MCComments As String, ByVal Complete As Integer, ByVal VisibleToOwner As Integer)
            Me.AddWorksOrderAsync(Username, Password, UserID, StaffID, PropertyID, Subject, DateFrom, DateTo, OwnerComments, MCComments, Complete, VisibleToOwner, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of AddWorksOrder. Its result arrives on AddWorksOrderCompleted,
        ''' carrying the userState given here.
        ''' </summary>
        Public Overloads Sub AddWorksOrderAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal Subject As String, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal OwnerComments As String, ByVal MCComments As String, ByVal Complete As Integer, ByVal VisibleToOwner As Integer, ByVal userState As Object)
            ' The delegate is created on the first call only, so all pending AddWorksOrder calls
            ' share one completion handler.
            If (Me.AddWorksOrderOperationCompleted Is Nothing) Then
                Me.AddWorksOrderOperationCompleted = AddressOf Me.OnAddWorksOrderOperationCompleted
            End If
            ' Same name and value order as the synchronous call. A mismatch would break only the
            ' async path, which makes it easy to miss in testing.
            Me.InvokeAsync("AddWorksOrder", New Object() {Username, Password, UserID, StaffID, PropertyID, Subject, DateFrom, DateTo, OwnerComments, MCComments, Complete, VisibleToOwner}, Me.AddWorksOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the library's completion callback into the AddWorksOrderCompleted event.
        ''' </summary>
        Private Sub OnAddWorksOrderOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completed call leaves no trace, including any fault.
            If (Not (Me.AddWorksOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the raw results array. Reading the Integer is left to
                ' AddWorksOrderCompletedEventArgs.
                RaiseEvent AddWorksOrderCompleted(Me, New AddWorksOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameters are ordered differently from the other works-order calls: the record
        ''' identifiers come first and Username and Password sit in the middle, so an argument list
        ''' copied from AddWorksOrder will not line up.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebSaveWorksOrders", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebSaveWorksOrders(ByVal WorksOrderPropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal WorksOrderID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Subject As String, ByVal OwnerComments As String, ByVal MCComments As String, ByVal WOEscrowCharge As Decimal, ByVal Complete As Integer, ByVal VisibleToOwner As Integer, ByVal Username As String, ByVal Password As String, ByVal OwnerMode As Boolean, ByVal WOCostPrice As Decimal, ByVal WOSalesTaxAmount As Decimal, ByVal WOSalesTaxDAte As Date) As String
            ' Sends 18 values. WOSalesTaxDAte is a non-nullable Date, so a date is always sent,
            ' and its spelling as written is the element name on the wire.
            Dim results() As Object = Me.Invoke("WebSaveWorksOrders", New Object() {WorksOrderPropertyID, MCUserID, StaffID, WorksOrderID, DateFrom, DateTo, Subject, OwnerComments, MCComments, WOEscrowCharge, Complete, VisibleToOwner, Username, Password, OwnerMode, WOCostPrice, WOSalesTaxAmount, WOSalesTaxDAte})
            ' A nil return element casts to Nothing rather than to an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all 18 arguments with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WebSaveWorksOrdersAsync(ByVal WorksOrderPropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal WorksOrderID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Subject As String, ByVal OwnerComments As String, ByVal MCComments As String, ByVal WOEscrowCharge As Decimal, ByVal Complete As Integer, ByVal VisibleToOwner As Integer, ByVal Username As String, ByVal Password As String, ByVal OwnerMode As Boolean, ByVal WOCostPrice As Decimal, ByVal WOSalesTaxAmount As Decimal, ByVal WOSalesTaxDAte As Date)
            Me.WebSaveWorksOrdersAsync(WorksOrderPropertyID, MCUserID, StaffID, WorksOrderID, DateFrom, DateTo, Subject, OwnerComments, MCComments, WOEscrowCharge, Complete, VisibleToOwner, Username, Password, OwnerMode, WOCostPrice, WOSalesTaxAmount, WOSalesTaxDAte, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of WebSaveWorksOrders. The string result arrives on
        ''' WebSaveWorksOrdersCompleted.
        ''' </summary>
        Public Overloads Sub WebSaveWorksOrdersAsync(ByVal WorksOrderPropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal WorksOrderID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Subject As String, ByVal OwnerComments As String, ByVal MCComments As String, ByVal WOEscrowCharge As Decimal, ByVal Complete As Integer, ByVal VisibleToOwner As Integer, ByVal Username As String, ByVal Password As String, ByVal OwnerMode As Boolean, ByVal WOCostPrice As Decimal, ByVal WOSalesTaxAmount As Decimal, ByVal WOSalesTaxDAte As Date, ByVal userState As Object)
            ' The delegate is created once per instance on the first async save.
            If (Me.WebSaveWorksOrdersOperationCompleted Is Nothing) Then
                Me.WebSaveWorksOrdersOperationCompleted = AddressOf Me.OnWebSaveWorksOrdersOperationCompleted
            End If
            ' This array must mirror the synchronous one exactly, including Username and Password
            ' in their middle positions.
            Me.InvokeAsync("WebSaveWorksOrders", New Object() {WorksOrderPropertyID, MCUserID, StaffID, WorksOrderID, DateFrom, DateTo, Subject, OwnerComments, MCComments, WOEscrowCharge, Complete, VisibleToOwner, Username, Password, OwnerMode, WOCostPrice, WOSalesTaxAmount, WOSalesTaxDAte}, Me.WebSaveWorksOrdersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises WebSaveWorksOrdersCompleted for each finished async save that has a listener.
        ''' </summary>
        Private Sub OnWebSaveWorksOrdersOperationCompleted(ByVal arg As Object)
            ' No listener means the outcome, including a fault, is not reported anywhere.
            If (Not (Me.WebSaveWorksOrdersCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always supplying InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged for the handler
                ' to inspect.
                RaiseEvent WebSaveWorksOrdersCompleted(Me, New WebSaveWorksOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the comment and Complete fields for the order identified by WorksOrderID. It
        ''' carries no dates, subject or owner comments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/PhoneSaveWorksOrders", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PhoneSaveWorksOrders(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal WorksOrderID As Integer, ByVal MCComments As String, ByVal Complete As Integer) As String
            ' The eight values are serialized by position under the parameter names above.
            Dim results() As Object = Me.Invoke("PhoneSaveWorksOrders", New Object() {Username, Password, UserID, StaffID, PropertyID, WorksOrderID, MCComments, Complete})
            ' A nil return element casts to Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PhoneSaveWorksOrdersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal WorksOrderID As Integer, ByVal MCComments As String, ByVal Complete As Integer)
            Me.PhoneSaveWorksOrdersAsync(Username, Password, UserID, StaffID, PropertyID, WorksOrderID, MCComments, Complete, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of PhoneSaveWorksOrders, reported through
        ''' PhoneSaveWorksOrdersCompleted.
        ''' </summary>
        Public Overloads Sub PhoneSaveWorksOrdersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal WorksOrderID As Integer, ByVal MCComments As String, ByVal Complete As Integer, ByVal userState As Object)
            ' The delegate is created once and reused by every later async phone save on this
            ' instance.
            If (Me.PhoneSaveWorksOrdersOperationCompleted Is Nothing) Then
                Me.PhoneSaveWorksOrdersOperationCompleted = AddressOf Me.OnPhoneSaveWorksOrdersOperationCompleted
            End If
            ' The same name string and value order as the synchronous call are required for the
            ' request to match its layout.
            Me.InvokeAsync("PhoneSaveWorksOrders", New Object() {Username, Password, UserID, StaffID, PropertyID, WorksOrderID, MCComments, Complete}, Me.PhoneSaveWorksOrdersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async phone save finishes, whether it succeeded, faulted or was cancelled.
        ''' </summary>
        Private Sub OnPhoneSaveWorksOrdersOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before doing any work. Without one, the reply is dropped.
            If (Not (Me.PhoneSaveWorksOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in PhoneSaveWorksOrdersCompletedEventArgs for the
                ' handler.
                RaiseEvent PhoneSaveWorksOrdersCompleted(Me, New PhoneSaveWorksOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an entire DataSet as one parameter. XmlSerializer writes a DataSet with its schema
        ''' and data inline, so a large DataSet makes a large request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWorksOrders", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWorksOrders(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String, ByVal OwnerMode As Boolean) As String
            ' DS travels first and the credentials after the identifiers, which differs from the
            ' order AddWorksOrder uses.
            Dim results() As Object = Me.Invoke("SaveWorksOrders", New Object() {DS, PropertyID, MCUserID, StaffID, Username, Password, OwnerMode})
            ' A nil return element casts to Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SaveWorksOrdersAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String, ByVal OwnerMode As Boolean)
            Me.SaveWorksOrdersAsync(DS, PropertyID, MCUserID, StaffID, Username, Password, OwnerMode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of SaveWorksOrders. The DataSet reference is held in the argument
        ''' array until the request is serialized, so changing DS before completion may affect what
        ''' is sent.
        ''' </summary>
        Public Overloads Sub SaveWorksOrdersAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal Username As String, ByVal Password As String, ByVal OwnerMode As Boolean, ByVal userState As Object)
            ' The delegate is created on first use and shared by all later async calls on this
            ' instance.
            If (Me.SaveWorksOrdersOperationCompleted Is Nothing) Then
                Me.SaveWorksOrdersOperationCompleted = AddressOf Me.OnSaveWorksOrdersOperationCompleted
            End If
            ' Same name string and parameter order as the synchronous call.
            Me.InvokeAsync("SaveWorksOrders", New Object() {DS, PropertyID, MCUserID, StaffID, Username, Password, OwnerMode}, Me.SaveWorksOrdersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the async callback into SaveWorksOrdersCompleted.
        ''' </summary>
        Private Sub OnSaveWorksOrdersOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result and any error are discarded.
            If (Not (Me.SaveWorksOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result, if any, stays boxed inside the results array passed to the
                ' event args.
                RaiseEvent SaveWorksOrdersCompleted(Me, New SaveWorksOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet that comes back is built from the schema and rows in the response, so its
        ''' tables and columns are set by the service, not by any type in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingEscrowPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingEscrowPayments(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' The credentials come first here, and the parameter is spelled UserName, which is the
            ' element name the service receives.
            Dim results() As Object = Me.Invoke("GetBookingEscrowPayments", New Object() {UserName, Password, PropertyID, BookingID})
            ' A nil return element casts to Nothing, so check for Nothing before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetBookingEscrowPaymentsAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            Me.GetBookingEscrowPaymentsAsync(UserName, Password, PropertyID, BookingID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetBookingEscrowPayments. The DataSet arrives inside the completion
        ''' args.
        ''' </summary>
        Public Overloads Sub GetBookingEscrowPaymentsAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' The delegate is created once per instance.
            If (Me.GetBookingEscrowPaymentsOperationCompleted Is Nothing) Then
                Me.GetBookingEscrowPaymentsOperationCompleted = AddressOf Me.OnGetBookingEscrowPaymentsOperationCompleted
            End If
            ' The name and the four values must match the synchronous call's layout.
            Me.InvokeAsync("GetBookingEscrowPayments", New Object() {UserName, Password, PropertyID, BookingID}, Me.GetBookingEscrowPaymentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async fetch finishes and passes the outcome to
        ''' GetBookingEscrowPaymentsCompleted.
        ''' </summary>
        Private Sub OnGetBookingEscrowPaymentsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the fetched DataSet is discarded.
            If (Not (Me.GetBookingEscrowPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet stays boxed in Results until the event args unwrap it.
                RaiseEvent GetBookingEscrowPaymentsCompleted(Me, New GetBookingEscrowPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identifies the works order by WorksOrderID together with PropertyID, MCUserID and
        ''' StaffID, and returns the service's reply as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddWOToEscrow", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddWOToEscrow(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal WorksOrderID As Integer) As String
            ' The six values are serialized by position under the parameter names above.
            Dim results() As Object = Me.Invoke("AddWOToEscrow", New Object() {UserName, Password, PropertyID, MCUserID, StaffID, WorksOrderID})
            ' A nil return element casts to Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddWOToEscrowAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal WorksOrderID As Integer)
            Me.AddWOToEscrowAsync(UserName, Password, PropertyID, MCUserID, StaffID, WorksOrderID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of AddWOToEscrow, reported through AddWOToEscrowCompleted with the
        ''' caller's userState.
        ''' </summary>
        Public Overloads Sub AddWOToEscrowAsync(ByVal UserName As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal WorksOrderID As Integer, ByVal userState As Object)
            ' The delegate is created once and reused by later async calls on this instance.
            If (Me.AddWOToEscrowOperationCompleted Is Nothing) Then
                Me.AddWOToEscrowOperationCompleted = AddressOf Me.OnAddWOToEscrowOperationCompleted
            End If
            ' Same name string and value order as the synchronous AddWOToEscrow.
            Me.InvokeAsync("AddWOToEscrow", New Object() {UserName, Password, PropertyID, MCUserID, StaffID, WorksOrderID}, Me.AddWOToEscrowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the captured synchronization context when the async call ends.
        ''' </summary>
        Private Sub OnAddWOToEscrowOperationCompleted(ByVal arg As Object)
            ' Only raises the event when at least one handler is attached.
            If (Not (Me.AddWOToEscrowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go unchanged into
                ' AddWOToEscrowCompletedEventArgs.
                RaiseEvent AddWOToEscrowCompleted(Me, New AddWOToEscrowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
