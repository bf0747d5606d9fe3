' Client-side proxy calls for a SOAP web service that imports bookings, contacts and vendors and
' looks up user and property IDs. Each remote operation comes as a set of methods. A blocking
' function passes its arguments to the inherited Invoke and casts the first returned value. A
' short async overload forwards with a Nothing user state. A full async overload creates a
' completion delegate on first use and calls InvokeAsync. When the service answers, the stored
' delegate wraps the framework's InvokeCompletedEventArgs in an operation-specific args object and
' raises the matching Completed event, but only if a handler is attached. Argument arrays are
' positional, so their order must match the declared parameters.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportRalletraBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportRalletraBookings(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Boolean, ByVal LBC As String, ByVal SupersiteAgentUserID As Integer, ByVal BookingCategoryID As Integer, ByVal Telephone As String, ByVal Email As String, ByVal AgentTotal As Decimal, ByVal AgentPaid As Decimal, ByVal MCTotal As Decimal, ByVal MCPaid As Decimal, ByVal Plan As Decimal, ByVal CC As Decimal, ByVal OwnerBooking As Boolean) As Integer
            ' Invoke looks up the SoapDocumentMethodAttribute on the method with this exact name,
            ' so the string must match the function name. It serializes the twenty values in array
            ' order into the wrapped request under the cylavio.net namespace and blocks until a
            ' response arrives or an exception is thrown. Because dteArrive and dteDepart are both
            ' Date in an Object array, swapping them here would still compile and would send the
            ' dates reversed.
            Dim results() As Object = Me.Invoke("ImportRalletraBookings", New Object() {MCUsername, MCPassword, MCUserID, PropertyID, GuestName, dteArrive, dteDepart, PoolHeat, LBC, SupersiteAgentUserID, BookingCategoryID, Telephone, Email, AgentTotal, AgentPaid, MCTotal, MCPaid, Plan, CC, OwnerBooking})
            ' Invoke returns the response's output values with the return value first, so index 0
            ' holds the service's Integer result. CType from Object follows Visual Basic
            ' conversion rules, which Option Strict Off allows without an explicit check.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportRalletraBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Boolean, ByVal LBC As String, ByVal SupersiteAgentUserID As Integer, ByVal BookingCategoryID As Integer, ByVal Telephone As String, ByVal Email As String, ByVal AgentTotal As Decimal, ByVal AgentPaid As Decimal, ByVal MCTotal As Decimal, ByVal MCPaid As Decimal, ByVal Plan As Decimal, ByVal CC As Decimal, ByVal OwnerBooking As Boolean)
            ' With Nothing as user state, the completion event arrives with UserState Nothing. A
            ' caller running several imports at once therefore cannot match results to requests
            ' through this overload, so the full overload takes a state object for that.
            Me.ImportRalletraBookingsAsync(MCUsername, MCPassword, MCUserID, PropertyID, GuestName, dteArrive, dteDepart, PoolHeat, LBC, SupersiteAgentUserID, BookingCategoryID, Telephone, Email, AgentTotal, AgentPaid, MCTotal, MCPaid, Plan, CC, OwnerBooking, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportRalletraBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Boolean, ByVal LBC As String, ByVal SupersiteAgentUserID As Integer, ByVal BookingCategoryID As Integer, ByVal Telephone As String, ByVal Email As String, ByVal AgentTotal As Decimal, ByVal AgentPaid As Decimal, ByVal MCTotal As Decimal, ByVal MCPaid As Decimal, ByVal Plan As Decimal, ByVal CC As Decimal, ByVal OwnerBooking As Boolean, ByVal userState As Object)
            ' The delegate is built on the first async call and kept in the field, so every later
            ' call on this proxy instance reuses the same one instead of allocating another.
            If (Me.ImportRalletraBookingsOperationCompleted Is Nothing) Then
                Me.ImportRalletraBookingsOperationCompleted = AddressOf Me.OnImportRalletraBookingsOperationCompleted
            End If
            ' InvokeAsync returns at once, sends the request in the background and later calls the
            ' stored delegate through the synchronization context captured at this point, so a UI
            ' or page handler runs on that context. userState is kept with the pending call,
            ' handed back in the completion args, and used as the key for CancelAsync, so
            ' overlapping calls need distinct state objects.
            Me.InvokeAsync("ImportRalletraBookings", New Object() {MCUsername, MCPassword, MCUserID, PropertyID, GuestName, dteArrive, dteDepart, PoolHeat, LBC, SupersiteAgentUserID, BookingCategoryID, Telephone, Email, AgentTotal, AgentPaid, MCTotal, MCPaid, Plan, CC, OwnerBooking}, Me.ImportRalletraBookingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per finished ImportRalletraBookings call, whether the call succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnImportRalletraBookingsOperationCompleted(ByVal arg As Object)
            ' ImportRalletraBookingsCompletedEvent is the hidden delegate field Visual Basic
            ' creates for the ImportRalletraBookingsCompleted event. It is Nothing while no
            ' handler is attached, in which case the outcome is dropped without building event
            ' args.
            If (Not (Me.ImportRalletraBookingsCompletedEvent) Is Nothing) Then
                ' The framework hands this delegate an InvokeCompletedEventArgs boxed as Object,
                ' because SendOrPostCallback takes a single Object, so the cast holds. Its Results
                ' array is the same shape the blocking call reads index 0 from.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied through unchanged, so a handler should
                ' check Error and Cancelled before reading the result.
                RaiseEvent ImportRalletraBookingsCompleted(Me, New ImportRalletraBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportGenericSpreadsheetBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportGenericSpreadsheetBookings(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal ArrivalTime As String, ByVal dteDepart As Date, ByVal DepartureTime As String, ByVal NumAdults As Integer, ByVal NumChildren As Integer, ByVal PoolHeat As Integer, ByVal BookingRequirements As String, ByVal ImportedBookingRef As String, ByVal AgentBookingRef As String, ByVal DateAdded As Date, ByVal MCPropertyName As String, ByVal BookingCategoryID As Integer, ByVal ReferrerContactID As Integer, ByVal Telephone As String, ByVal Address As String, ByVal Email As String, ByVal TotalPriceCurrency1 As Decimal, ByVal BaseRentalAmount As Decimal, ByVal MCCommission As Decimal, ByVal OwnerAmount As Decimal, ByVal Comments As String, ByVal PrivateComments As String, ByVal AmountPaid As Decimal, ByVal Referrer As String, ByVal PropertyID As Integer, ByVal Cancelled As Boolean) As Integer
            ' Thirty-one values must stay in signature order. Here PoolHeat is an Integer, while
            ' ImportRalletraBookings takes it as a Boolean. Cancelled is a Boolean here but an
            ' Integer in the PropertyPlus and LiveRez imports.
            Dim results() As Object = Me.Invoke("ImportGenericSpreadsheetBookings", New Object() {MCUsername, MCPassword, MCUserID, GuestName, dteArrive, ArrivalTime, dteDepart, DepartureTime, NumAdults, NumChildren, PoolHeat, BookingRequirements, ImportedBookingRef, AgentBookingRef, DateAdded, MCPropertyName, BookingCategoryID, ReferrerContactID, Telephone, Address, Email, TotalPriceCurrency1, BaseRentalAmount, MCCommission, OwnerAmount, Comments, PrivateComments, AmountPaid, Referrer, PropertyID, Cancelled})
            ' If the first returned value can't be converted to Integer, CType throws
            ' InvalidCastException here instead of returning a default.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportGenericSpreadsheetBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal ArrivalTime As String, ByVal dteDepart As Date, ByVal DepartureTime As String, ByVal NumAdults As Integer, ByVal NumChildren As Integer, ByVal PoolHeat As Integer, ByVal BookingRequirements As String, ByVal ImportedBookingRef As String, ByVal AgentBookingRef As String, ByVal DateAdded As Date, ByVal MCPropertyName As String, ByVal BookingCategoryID As Integer, ByVal ReferrerContactID As Integer, ByVal Telephone As String, ByVal Address As String, ByVal Email As String, ByVal TotalPriceCurrency1 As Decimal, ByVal BaseRentalAmount As Decimal, ByVal MCCommission As Decimal, ByVal OwnerAmount As Decimal, ByVal Comments As String, ByVal PrivateComments As String, ByVal AmountPaid As Decimal, ByVal Referrer As String, ByVal PropertyID As Integer, ByVal Cancelled As Boolean)
            ' The trailing Nothing is the userState. Because the list is positional, adding a
            ' parameter means updating this call, the full overload's array and the blocking
            ' function's array together.
            Me.ImportGenericSpreadsheetBookingsAsync(MCUsername, MCPassword, MCUserID, GuestName, dteArrive, ArrivalTime, dteDepart, DepartureTime, NumAdults, NumChildren, PoolHeat, BookingRequirements, ImportedBookingRef, AgentBookingRef, DateAdded, MCPropertyName, BookingCategoryID, ReferrerContactID, Telephone, Address, Email, TotalPriceCurrency1, BaseRentalAmount, MCCommission, OwnerAmount, Comments, PrivateComments, AmountPaid, Referrer, PropertyID, Cancelled, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportGenericSpreadsheetBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal ArrivalTime As String, ByVal dteDepart As Date, ByVal DepartureTime As String, ByVal NumAdults As Integer, ByVal NumChildren As Integer, ByVal PoolHeat As Integer, ByVal BookingRequirements As String, ByVal ImportedBookingRef As String, ByVal AgentBookingRef As String, ByVal DateAdded As Date, ByVal MCPropertyName As String, ByVal BookingCategoryID As Integer, ByVal ReferrerContactID As Integer, ByVal Telephone As String, ByVal Address As String, ByVal Email As String, ByVal TotalPriceCurrency1 As Decimal, ByVal BaseRentalAmount As Decimal, ByVal MCCommission As Decimal, ByVal OwnerAmount As Decimal, ByVal Comments As String, ByVal PrivateComments As String, ByVal AmountPaid As Decimal, ByVal Referrer As String, ByVal PropertyID As Integer, ByVal Cancelled As Boolean, ByVal userState As Object)
            ' This check runs on every call, but the delegate pointing at
            ' OnImportGenericSpreadsheetBookingsOperationCompleted is created only once per proxy
            ' instance.
            If (Me.ImportGenericSpreadsheetBookingsOperationCompleted Is Nothing) Then
                Me.ImportGenericSpreadsheetBookingsOperationCompleted = AddressOf Me.OnImportGenericSpreadsheetBookingsOperationCompleted
            End If
            ' This thirty-one element array must match the one in ImportGenericSpreadsheetBookings
            ' element for element. Because it is Object(), swapping two same-typed values, such as
            ' ArrivalTime at index 5 and DepartureTime at index 7, compiles and serializes without
            ' complaint.
            Me.InvokeAsync("ImportGenericSpreadsheetBookings", New Object() {MCUsername, MCPassword, MCUserID, GuestName, dteArrive, ArrivalTime, dteDepart, DepartureTime, NumAdults, NumChildren, PoolHeat, BookingRequirements, ImportedBookingRef, AgentBookingRef, DateAdded, MCPropertyName, BookingCategoryID, ReferrerContactID, Telephone, Address, Email, TotalPriceCurrency1, BaseRentalAmount, MCCommission, OwnerAmount, Comments, PrivateComments, AmountPaid, Referrer, PropertyID, Cancelled}, Me.ImportGenericSpreadsheetBookingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion delegate for the spreadsheet booking import, run once per finished async call
        ''' of that operation.
        ''' </summary>
        Private Sub OnImportGenericSpreadsheetBookingsOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is subscribed to
            ' ImportGenericSpreadsheetBookingsCompleted.
            If (Not (Me.ImportGenericSpreadsheetBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still reaches this line, with Error or Cancelled set,
                ' so handlers should test those before using the result.
                RaiseEvent ImportGenericSpreadsheetBookingsCompleted(Me, New ImportGenericSpreadsheetBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportPropertyPlusBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPropertyPlusBookings(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Integer, ByVal ImportedBookingRef As String, ByVal BookingCategory As String, ByVal DateAdded As Date, ByVal OwnerBooking As Integer, ByVal MCPropertyName As String, ByVal Referrer As String, ByVal Telephone As String, ByVal Email As String, ByVal Address As String, ByVal TotalPayment As Decimal, ByVal TotalPaidToDate As Decimal, ByVal Cancelled As Integer, ByVal NumAdults As Integer, ByVal NumChildren As Integer, ByVal Comments As String, ByVal LockBoxCode As String) As Integer
            ' PropertyPlus takes PoolHeat, OwnerBooking and Cancelled as Integer, and
            ' BookingCategory as a String where the Ralletra and spreadsheet imports take an
            ' Integer BookingCategoryID. Its twenty-three values run from MCUsername at index 0 to
            ' LockBoxCode at index 22.
            Dim results() As Object = Me.Invoke("ImportPropertyPlusBookings", New Object() {MCUsername, MCPassword, MCUserID, GuestName, dteArrive, dteDepart, PoolHeat, ImportedBookingRef, BookingCategory, DateAdded, OwnerBooking, MCPropertyName, Referrer, Telephone, Email, Address, TotalPayment, TotalPaidToDate, Cancelled, NumAdults, NumChildren, Comments, LockBoxCode})
            ' If the service returns an error response, Invoke throws before this line, so a
            ' failed import yields an exception rather than a result value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportPropertyPlusBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Integer, ByVal ImportedBookingRef As String, ByVal BookingCategory As String, ByVal DateAdded As Date, ByVal OwnerBooking As Integer, ByVal MCPropertyName As String, ByVal Referrer As String, ByVal Telephone As String, ByVal Email As String, ByVal Address As String, ByVal TotalPayment As Decimal, ByVal TotalPaidToDate As Decimal, ByVal Cancelled As Integer, ByVal NumAdults As Integer, ByVal NumChildren As Integer, ByVal Comments As String, ByVal LockBoxCode As String)
            ' Argument order matches the full overload exactly, and only the trailing userState of
            ' Nothing is added.
            Me.ImportPropertyPlusBookingsAsync(MCUsername, MCPassword, MCUserID, GuestName, dteArrive, dteDepart, PoolHeat, ImportedBookingRef, BookingCategory, DateAdded, OwnerBooking, MCPropertyName, Referrer, Telephone, Email, Address, TotalPayment, TotalPaidToDate, Cancelled, NumAdults, NumChildren, Comments, LockBoxCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportPropertyPlusBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Integer, ByVal ImportedBookingRef As String, ByVal BookingCategory As String, ByVal DateAdded As Date, ByVal OwnerBooking As Integer, ByVal MCPropertyName As String, ByVal Referrer As String, ByVal Telephone As String, ByVal Email As String, ByVal Address As String, ByVal TotalPayment As Decimal, ByVal TotalPaidToDate As Decimal, ByVal Cancelled As Integer, ByVal NumAdults As Integer, ByVal NumChildren As Integer, ByVal Comments As String, ByVal LockBoxCode As String, ByVal userState As Object)
            ' The delegate is created lazily, as for the other operations, so repeated
            ' PropertyPlus imports share one instance.
            If (Me.ImportPropertyPlusBookingsOperationCompleted Is Nothing) Then
                Me.ImportPropertyPlusBookingsOperationCompleted = AddressOf Me.OnImportPropertyPlusBookingsOperationCompleted
            End If
            ' Calling CancelAsync with the same userState before completion abandons this call,
            ' and the handler then sees Cancelled set.
            Me.InvokeAsync("ImportPropertyPlusBookings", New Object() {MCUsername, MCPassword, MCUserID, GuestName, dteArrive, dteDepart, PoolHeat, ImportedBookingRef, BookingCategory, DateAdded, OwnerBooking, MCPropertyName, Referrer, Telephone, Email, Address, TotalPayment, TotalPaidToDate, Cancelled, NumAdults, NumChildren, Comments, LockBoxCode}, Me.ImportPropertyPlusBookingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished PropertyPlus import as Object and turns it into a typed event.
        ''' </summary>
        Private Sub OnImportPropertyPlusBookingsOperationCompleted(ByVal arg As Object)
            ' When no handler is subscribed, nothing further happens for this completion.
            If (Not (Me.ImportPropertyPlusBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass into
                ' ImportPropertyPlusBookingsCompletedEventArgs in the same order as the other
                ' operations' args.
                RaiseEvent ImportPropertyPlusBookingsCompleted(Me, New ImportPropertyPlusBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportGenericSpreadsheetContacts", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportGenericSpreadsheetContacts(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal ds As System.Data.DataSet) As String
            ' Only this call and ImportPropertyPlusVendors take MCUserID as a String and return a
            ' String. The whole DataSet travels as one element, and DataSet serialization writes
            ' its schema along with its rows, so the request grows with both.
            Dim results() As Object = Me.Invoke("ImportGenericSpreadsheetContacts", New Object() {MCUsername, MCPassword, MCUserID, ds})
            ' CType of a Nothing response value to String yields Nothing rather than throwing, so
            ' callers should allow for a Nothing result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportGenericSpreadsheetContactsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal ds As System.Data.DataSet)
            ' Forwards the same four values with Nothing as userState.
            Me.ImportGenericSpreadsheetContactsAsync(MCUsername, MCPassword, MCUserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportGenericSpreadsheetContactsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The contacts import gets its own cached delegate, separate from the booking imports,
            ' so their completions raise different events.
            If (Me.ImportGenericSpreadsheetContactsOperationCompleted Is Nothing) Then
                Me.ImportGenericSpreadsheetContactsOperationCompleted = AddressOf Me.OnImportGenericSpreadsheetContactsOperationCompleted
            End If
            ' The DataSet is only read when the request is serialized, so changing it before
            ' completion may affect what is sent.
            Me.InvokeAsync("ImportGenericSpreadsheetContacts", New Object() {MCUsername, MCPassword, MCUserID, ds}, Me.ImportGenericSpreadsheetContactsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion delegate for the contacts import, run once per finished async call of that
        ''' operation.
        ''' </summary>
        Private Sub OnImportGenericSpreadsheetContactsOperationCompleted(ByVal arg As Object)
            ' Returns quietly when nothing is subscribed to
            ' ImportGenericSpreadsheetContactsCompleted.
            If (Not (Me.ImportGenericSpreadsheetContactsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result reaches the handler through
                ' ImportGenericSpreadsheetContactsCompletedEventArgs, built from the same Results
                ' array the blocking call reads.
                RaiseEvent ImportGenericSpreadsheetContactsCompleted(Me, New ImportGenericSpreadsheetContactsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportLiveRezBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportLiveRezBookings(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Integer, ByVal ImportedBookingRef As String, ByVal DateAdded As Date, ByVal OwnerBooking As Integer, ByVal MCPropertyName As String, ByVal Referrer As String, ByVal Telephone As String, ByVal Email As String, ByVal Address As String, ByVal TotalPayment As Decimal, ByVal TotalPaidToDate As Decimal, ByVal Cancelled As Integer) As Integer
            ' LiveRez sends the same leading values as PropertyPlus up to Cancelled, minus
            ' BookingCategory, and stops there. That gives eighteen values with Cancelled at index
            ' 17, where PropertyPlus continues with NumAdults, NumChildren, Comments and
            ' LockBoxCode.
            Dim results() As Object = Me.Invoke("ImportLiveRezBookings", New Object() {MCUsername, MCPassword, MCUserID, GuestName, dteArrive, dteDepart, PoolHeat, ImportedBookingRef, DateAdded, OwnerBooking, MCPropertyName, Referrer, Telephone, Email, Address, TotalPayment, TotalPaidToDate, Cancelled})
            ' As with the other booking imports, the Integer comes from the first returned value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportLiveRezBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Integer, ByVal ImportedBookingRef As String, ByVal DateAdded As Date, ByVal OwnerBooking As Integer, ByVal MCPropertyName As String, ByVal Referrer As String, ByVal Telephone As String, ByVal Email As String, ByVal Address As String, ByVal TotalPayment As Decimal, ByVal TotalPaidToDate As Decimal, ByVal Cancelled As Integer)
            ' The nineteenth argument, Nothing, is the userState.
            Me.ImportLiveRezBookingsAsync(MCUsername, MCPassword, MCUserID, GuestName, dteArrive, dteDepart, PoolHeat, ImportedBookingRef, DateAdded, OwnerBooking, MCPropertyName, Referrer, Telephone, Email, Address, TotalPayment, TotalPaidToDate, Cancelled, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportLiveRezBookingsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As Integer, ByVal GuestName As String, ByVal dteArrive As Date, ByVal dteDepart As Date, ByVal PoolHeat As Integer, ByVal ImportedBookingRef As String, ByVal DateAdded As Date, ByVal OwnerBooking As Integer, ByVal MCPropertyName As String, ByVal Referrer As String, ByVal Telephone As String, ByVal Email As String, ByVal Address As String, ByVal TotalPayment As Decimal, ByVal TotalPaidToDate As Decimal, ByVal Cancelled As Integer, ByVal userState As Object)
            ' The delegate field is set on the first LiveRez async call and reused afterwards.
            If (Me.ImportLiveRezBookingsOperationCompleted Is Nothing) Then
                Me.ImportLiveRezBookingsOperationCompleted = AddressOf Me.OnImportLiveRezBookingsOperationCompleted
            End If
            ' The array must stay in step with the one in ImportLiveRezBookings. For example,
            ' OwnerBooking at index 9 and Cancelled at index 17 are both Integers and would swap
            ' silently.
            Me.InvokeAsync("ImportLiveRezBookings", New Object() {MCUsername, MCPassword, MCUserID, GuestName, dteArrive, dteDepart, PoolHeat, ImportedBookingRef, DateAdded, OwnerBooking, MCPropertyName, Referrer, Telephone, Email, Address, TotalPayment, TotalPaidToDate, Cancelled}, Me.ImportLiveRezBookingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion delegate for the LiveRez import.
        ''' </summary>
        Private Sub OnImportLiveRezBookingsOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to
            ' ImportLiveRezBookingsCompleted.
            If (Not (Me.ImportLiveRezBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Error and Cancelled values from the framework pass through unchanged.
                RaiseEvent ImportLiveRezBookingsCompleted(Me, New ImportLiveRezBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetUserIDFromUserName", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserIDFromUserName(ByVal Username As String, ByVal MCUserID As Integer, ByVal MCUsername As String, ByVal MCPassword As String) As Integer
            ' The order differs from the import calls: Username comes first and the credentials
            ' last, so an argument list copied from an import method would send the wrong values
            ' here.
            Dim results() As Object = Me.Invoke("GetUserIDFromUserName", New Object() {Username, MCUserID, MCUsername, MCPassword})
            ' The looked-up ID is the first returned value, converted to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUserIDFromUserNameAsync(ByVal Username As String, ByVal MCUserID As Integer, ByVal MCUsername As String, ByVal MCPassword As String)
            ' Keeps the Username, MCUserID, MCUsername, MCPassword order and adds Nothing as
            ' userState.
            Me.GetUserIDFromUserNameAsync(Username, MCUserID, MCUsername, MCPassword, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUserIDFromUserNameAsync(ByVal Username As String, ByVal MCUserID As Integer, ByVal MCUsername As String, ByVal MCPassword As String, ByVal userState As Object)
            ' The lookup gets its own lazily created delegate, like each import.
            If (Me.GetUserIDFromUserNameOperationCompleted Is Nothing) Then
                Me.GetUserIDFromUserNameOperationCompleted = AddressOf Me.OnGetUserIDFromUserNameOperationCompleted
            End If
            ' The same four values as the blocking call go out in the same order.
            Me.InvokeAsync("GetUserIDFromUserName", New Object() {Username, MCUserID, MCUsername, MCPassword}, Me.GetUserIDFromUserNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion delegate for the user ID lookup.
        ''' </summary>
        Private Sub OnGetUserIDFromUserNameOperationCompleted(ByVal arg As Object)
            ' Returns without work when nothing is subscribed to GetUserIDFromUserNameCompleted.
            If (Not (Me.GetUserIDFromUserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler receives the Integer ID through
                ' GetUserIDFromUserNameCompletedEventArgs after checking Error and Cancelled.
                RaiseEvent GetUserIDFromUserNameCompleted(Me, New GetUserIDFromUserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyIDFromMCPropertyName", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyIDFromMCPropertyName(ByVal MCPropertyName As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal MCUsername As String, ByVal MCPassword As String) As Integer
            ' MCPropertyName leads, followed by OwnerUserID, then the same MCUserID, MCUsername,
            ' MCPassword tail as GetUserIDFromUserName. That makes five values, with MCPassword at
            ' index 4.
            Dim results() As Object = Me.Invoke("GetPropertyIDFromMCPropertyName", New Object() {MCPropertyName, OwnerUserID, MCUserID, MCUsername, MCPassword})
            ' The Integer property ID is read from index 0 of the response values.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyIDFromMCPropertyNameAsync(ByVal MCPropertyName As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal MCUsername As String, ByVal MCPassword As String)
            ' Forwards all five values unchanged and adds Nothing as userState.
            Me.GetPropertyIDFromMCPropertyNameAsync(MCPropertyName, OwnerUserID, MCUserID, MCUsername, MCPassword, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyIDFromMCPropertyNameAsync(ByVal MCPropertyName As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal MCUsername As String, ByVal MCPassword As String, ByVal userState As Object)
            ' The delegate is created once per proxy instance for this lookup.
            If (Me.GetPropertyIDFromMCPropertyNameOperationCompleted Is Nothing) Then
                Me.GetPropertyIDFromMCPropertyNameOperationCompleted = AddressOf Me.OnGetPropertyIDFromMCPropertyNameOperationCompleted
            End If
            ' The array must follow the blocking call's order. Since OwnerUserID and MCUserID are
            ' both Integer, swapping them would compile and send the values reversed.
            Me.InvokeAsync("GetPropertyIDFromMCPropertyName", New Object() {MCPropertyName, OwnerUserID, MCUserID, MCUsername, MCPassword}, Me.GetPropertyIDFromMCPropertyNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion delegate for the property ID lookup.
        ''' </summary>
        Private Sub OnGetPropertyIDFromMCPropertyNameOperationCompleted(ByVal arg As Object)
            ' Does nothing when GetPropertyIDFromMCPropertyNameCompleted has no subscribers.
            If (Not (Me.GetPropertyIDFromMCPropertyNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds GetPropertyIDFromMCPropertyNameCompletedEventArgs from the framework's
                ' completion data and raises the event.
                RaiseEvent GetPropertyIDFromMCPropertyNameCompleted(Me, New GetPropertyIDFromMCPropertyNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ImportPropertyPlusVendors", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPropertyPlusVendors(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal ds As System.Data.DataSet) As String
            ' This call has the same shape as ImportGenericSpreadsheetContacts: String MCUserID,
            ' DataSet payload and String result. Only the operation name and SOAP action separate
            ' the two requests, so passing the wrong name here would route the DataSet to the
            ' other operation.
            Dim results() As Object = Me.Invoke("ImportPropertyPlusVendors", New Object() {MCUsername, MCPassword, MCUserID, ds})
            ' A Nothing response value converts to Nothing, as in the contacts import.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ImportPropertyPlusVendorsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal ds As System.Data.DataSet)
            ' Forwards with Nothing as userState, so completions from this overload can't be told
            ' apart by state.
            Me.ImportPropertyPlusVendorsAsync(MCUsername, MCPassword, MCUserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ImportPropertyPlusVendorsAsync(ByVal MCUsername As String, ByVal MCPassword As String, ByVal MCUserID As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is stored on first use so that later vendor imports reuse it.
            If (Me.ImportPropertyPlusVendorsOperationCompleted Is Nothing) Then
                Me.ImportPropertyPlusVendorsOperationCompleted = AddressOf Me.OnImportPropertyPlusVendorsOperationCompleted
            End If
            ' The call is queued with userState and returns at once, and the stored delegate runs
            ' when the service answers.
            Me.InvokeAsync("ImportPropertyPlusVendors", New Object() {MCUsername, MCPassword, MCUserID, ds}, Me.ImportPropertyPlusVendorsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
