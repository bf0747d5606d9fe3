' Acts as the client for a set of SOAP operations on tax escrow, tax reports, tax labels and
' booking requirements, using the request and response handling inherited from
' SoapHttpClientProtocol. Each operation has the same shape. A blocking function calls Invoke with
' the operation name and an argument array, then casts the first result. An asynchronous overload
' without userState forwards Nothing to the overload that takes one. That overload creates the
' operation's completion delegate once, stores it in a field and passes it to InvokeAsync. The
' matching On...Completed method then wraps the protocol's InvokeCompletedEventArgs in a typed
' args object and raises the operation's Completed event. The delegate fields and events belong to
' each proxy instance and are shared by every call of that operation made on it.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts SaveMCOwnerDetails without blocking. It sends the credentials, MCUserID and the
        ''' DataSet dst as one array, and the array's order must match the parameter order of the
        ''' method registered under that operation name, because the values are serialized by
        ''' position.
        ''' </summary>
        Public Overloads Sub SaveMCOwnerDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call and kept in the field, so later
            ' calls on the same instance reuse it instead of creating another.
            If (Me.SaveMCOwnerDetailsOperationCompleted Is Nothing) Then
                Me.SaveMCOwnerDetailsOperationCompleted = AddressOf Me.OnSaveMCOwnerDetailsOperationCompleted
            End If
            ' InvokeAsync returns at once and delivers the outcome through the delegate. A
            ' non-null userState must differ from the userState of any call still pending on this
            ' instance, while Nothing may be passed any number of times.
            Me.InvokeAsync("SaveMCOwnerDetails", New Object() {Username, Password, MCUserID, dst}, Me.SaveMCOwnerDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the protocol reports completion. InvokeAsync posts this callback through the
        ''' synchronization context captured when the call started, so in a forms application the
        ''' event handlers run on the thread that made the call.
        ''' </summary>
        Private Sub OnSaveMCOwnerDetailsOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field is Nothing while no handler is attached. Testing it
            ' first skips the cast and the args allocation for calls that nobody is listening to.
            If (Not (Me.SaveMCOwnerDetailsCompletedEvent) Is Nothing) Then
                ' The cast expects the InvokeCompletedEventArgs the protocol passes in. Any other
                ' object would make CType throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied through unchanged. A failed
                ' or cancelled call still raises the event, so handlers must check Error and
                ' Cancelled before using the result.
                RaiseEvent SaveMCOwnerDetailsCompleted(Me, New SaveMCOwnerDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request body is a single element named after the
        ''' operation, with one child element per argument, and the action string is sent as the
        ''' SOAPAction header. Both must match what the server expects exactly, or the call is not
        ''' routed to this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddTaxToEscrow", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddTaxToEscrow(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal ArrivalDate As Date, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal, ByVal BookingID As Integer) As String
            ' Invoke blocks until the response arrives and sends the twelve values in this exact
            ' order, matching this method's parameter list. A SOAP fault returned by the server
            ' surfaces here as a SoapException rather than as a return value.
            Dim results() As Object = Me.Invoke("AddTaxToEscrow", New Object() {Username, Password, MCUserID, StaffID, PropertyID, OwnerUserID, GuestName, ArrivalDate, SalesTax, TouristTax, OtherTax, BookingID})
            ' Index 0 holds the operation's return value. None of the parameters are ByRef, so the
            ' array has no further entries to read.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState, so completions raised by this overload cannot be told
        ''' apart by state.
        ''' </summary>
        Public Overloads Sub AddTaxToEscrowAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal ArrivalDate As Date, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal, ByVal BookingID As Integer)
            Me.AddTaxToEscrowAsync(Username, Password, MCUserID, StaffID, PropertyID, OwnerUserID, GuestName, ArrivalDate, SalesTax, TouristTax, OtherTax, BookingID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same twelve arguments as AddTaxToEscrow plus userState. userState comes back
        ''' untouched in the completed event args, which lets a caller match each response to its
        ''' request.
        ''' </summary>
        Public Overloads Sub AddTaxToEscrowAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal OwnerUserID As Integer, ByVal GuestName As String, ByVal ArrivalDate As Date, ByVal SalesTax As Decimal, ByVal TouristTax As Decimal, ByVal OtherTax As Decimal, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.AddTaxToEscrowOperationCompleted Is Nothing) Then
                Me.AddTaxToEscrowOperationCompleted = AddressOf Me.OnAddTaxToEscrowOperationCompleted
            End If
            ' InvokeAsync serializes using the metadata of the blocking method with the same name,
            ' so this array must keep exactly the same order as the one in AddTaxToEscrow. Any
            ' change to the parameters has to be made to both arrays together.
            Me.InvokeAsync("AddTaxToEscrow", New Object() {Username, Password, MCUserID, StaffID, PropertyID, OwnerUserID, GuestName, ArrivalDate, SalesTax, TouristTax, OtherTax, BookingID}, Me.AddTaxToEscrowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for AddTaxToEscrow. The String reply reaches handlers only through
        ''' AddTaxToEscrowCompletedEventArgs.
        ''' </summary>
        Private Sub OnAddTaxToEscrowOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddTaxToEscrowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed escrow call still raises this event, with Error set.
                RaiseEvent AddTaxToEscrowCompleted(Me, New AddTaxToEscrowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only credentials and two ids are sent, with no booking or amount data. Element names
        ''' come from the parameter names and XML is case-sensitive, so renaming password to
        ''' Password here would change the request element it produces.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddAllTaxDetailsToEscrow", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddAllTaxDetailsToEscrow(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer) As String
            ' For example, AddAllTaxDetailsToEscrow("u", "p", 7, 3) sends the array {"u", "p", 7,
            ' 3}, which becomes four child elements in that order.
            Dim results() As Object = Me.Invoke("AddAllTaxDetailsToEscrow", New Object() {Username, password, MCUserID, StaffID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState to the full overload below.
        ''' </summary>
        Public Overloads Sub AddAllTaxDetailsToEscrowAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer)
            Me.AddAllTaxDetailsToEscrowAsync(Username, password, MCUserID, StaffID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Stores the delegate for this operation on first use, the same way the other operations
        ''' do.
        ''' </summary>
        Public Overloads Sub AddAllTaxDetailsToEscrowAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal userState As Object)
            If (Me.AddAllTaxDetailsToEscrowOperationCompleted Is Nothing) Then
                Me.AddAllTaxDetailsToEscrowOperationCompleted = AddressOf Me.OnAddAllTaxDetailsToEscrowOperationCompleted
            End If
            ' The four values must follow the order used by the blocking AddAllTaxDetailsToEscrow,
            ' since both calls are serialized from that method's description.
            Me.InvokeAsync("AddAllTaxDetailsToEscrow", New Object() {Username, password, MCUserID, StaffID}, Me.AddAllTaxDetailsToEscrowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddAllTaxDetailsToEscrowCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnAddAllTaxDetailsToEscrowOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddAllTaxDetailsToEscrowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddAllTaxDetailsToEscrowCompleted(Me, New AddAllTaxDetailsToEscrowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet travels as its XML schema followed by its data and is rebuilt on the client.
        ''' This proxy fixes no table or column layout, so callers depend on whatever the server
        ''' returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetScheduleATaxRegions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetScheduleATaxRegions(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Three values are sent: the credentials and MCUserID.
            Dim results() As Object = Me.Invoke("GetScheduleATaxRegions", New Object() {Username, password, MCUserID})
            ' The first result element is cast to DataSet. Schema and rows arrive together in that
            ' one element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetScheduleATaxRegionsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer)
            Me.GetScheduleATaxRegionsAsync(Username, password, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' A caller that needs to tell overlapping region requests apart should pass a distinct
        ''' userState on each call.
        ''' </summary>
        Public Overloads Sub GetScheduleATaxRegionsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetScheduleATaxRegionsOperationCompleted Is Nothing) Then
                Me.GetScheduleATaxRegionsOperationCompleted = AddressOf Me.OnGetScheduleATaxRegionsOperationCompleted
            End If
            Me.InvokeAsync("GetScheduleATaxRegions", New Object() {Username, password, MCUserID}, Me.GetScheduleATaxRegionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completed call in GetScheduleATaxRegionsCompletedEventArgs before raising the
        ''' event.
        ''' </summary>
        Private Sub OnGetScheduleATaxRegionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetScheduleATaxRegionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetScheduleATaxRegionsCompleted(Me, New GetScheduleATaxRegionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the structured type strucScheduleA and takes an enumTaxType. Both are
        ''' XML-serialized, so the enum value is sent as its member name rather than as its number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetScheduleAReport", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetScheduleAReport(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal SelectMonth As Integer, ByVal SelectYear As Integer, ByVal SelectTaxRegion As Integer, ByVal MCBookingsOnly As Boolean, ByVal GetTaxType As enumTaxType) As strucScheduleA
            ' Month, year, region and the MCBookingsOnly flag are passed without any client-side
            ' check. For example, SelectMonth 13 or SelectYear 0 reaches the server exactly as
            ' given, so range checks have to happen before this call.
            Dim results() As Object = Me.Invoke("GetScheduleAReport", New Object() {Username, password, MCUserID, SelectMonth, SelectYear, SelectTaxRegion, MCBookingsOnly, GetTaxType})
            ' The cast to strucScheduleA uses the object the protocol deserialized from the first
            ' result element.
            Return CType(results(0),strucScheduleA)
        End Function
        
        Public Overloads Sub GetScheduleAReportAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal SelectMonth As Integer, ByVal SelectYear As Integer, ByVal SelectTaxRegion As Integer, ByVal MCBookingsOnly As Boolean, ByVal GetTaxType As enumTaxType)
            ' All eight report arguments are forwarded with Nothing added as userState.
            Me.GetScheduleAReportAsync(Username, password, MCUserID, SelectMonth, SelectYear, SelectTaxRegion, MCBookingsOnly, GetTaxType, Nothing)
        End Sub
        
        Public Overloads Sub GetScheduleAReportAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal SelectMonth As Integer, ByVal SelectYear As Integer, ByVal SelectTaxRegion As Integer, ByVal MCBookingsOnly As Boolean, ByVal GetTaxType As enumTaxType, ByVal userState As Object)
            If (Me.GetScheduleAReportOperationCompleted Is Nothing) Then
                Me.GetScheduleAReportOperationCompleted = AddressOf Me.OnGetScheduleAReportOperationCompleted
            End If
            ' The eight values keep the order of the blocking GetScheduleAReport, with GetTaxType
            ' last.
            Me.InvokeAsync("GetScheduleAReport", New Object() {Username, password, MCUserID, SelectMonth, SelectYear, SelectTaxRegion, MCBookingsOnly, GetTaxType}, Me.GetScheduleAReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the Schedule A report. The structured result is carried inside
        ''' GetScheduleAReportCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetScheduleAReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetScheduleAReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetScheduleAReportCompleted(Me, New GetScheduleAReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet of labels. The sequence is read here and saved through SaveTaxLabels,
        ''' which takes the three labels and a RowID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetTaxLabels", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTaxLabels(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Sends only the credentials and MCUserID.
            Dim results() As Object = Me.Invoke("GetTaxLabels", New Object() {Username, password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTaxLabelsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer)
            Me.GetTaxLabelsAsync(Username, password, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Registers OnGetTaxLabelsOperationCompleted once, then sends the same three values as
        ''' GetTaxLabels.
        ''' </summary>
        Public Overloads Sub GetTaxLabelsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetTaxLabelsOperationCompleted Is Nothing) Then
                Me.GetTaxLabelsOperationCompleted = AddressOf Me.OnGetTaxLabelsOperationCompleted
            End If
            Me.InvokeAsync("GetTaxLabels", New Object() {Username, password, MCUserID}, Me.GetTaxLabelsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTaxLabelsCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnGetTaxLabelsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTaxLabelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTaxLabelsCompleted(Me, New GetTaxLabelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Result type sTaxNames is deserialized from the response by the XML serializer, not
        ''' delivered as a DataSet like the other lookups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetTaxNames", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTaxNames(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As sTaxNames
            Dim results() As Object = Me.Invoke("GetTaxNames", New Object() {Username, password, MCUserID})
            ' The cast uses the object already built by the serializer, so no further conversion
            ' takes place.
            Return CType(results(0),sTaxNames)
        End Function
        
        Public Overloads Sub GetTaxNamesAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer)
            Me.GetTaxNamesAsync(Username, password, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form sends the same three values and reports through
        ''' GetTaxNamesCompleted.
        ''' </summary>
        Public Overloads Sub GetTaxNamesAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetTaxNamesOperationCompleted Is Nothing) Then
                Me.GetTaxNamesOperationCompleted = AddressOf Me.OnGetTaxNamesOperationCompleted
            End If
            Me.InvokeAsync("GetTaxNames", New Object() {Username, password, MCUserID}, Me.GetTaxNamesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTaxNamesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTaxNamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTaxNamesCompleted(Me, New GetTaxNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three labels and RowID are sent as elements named after these parameters. Swapping
        ''' Tax1Label and Tax2Label at a call site would send each label under the other's element
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveTaxLabels", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveTaxLabels(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal Tax1Label As String, ByVal Tax2Label As String, ByVal Tax3Label As String, ByVal RowID As Integer) As String
            ' Array order is credentials, MCUserID, the three labels, then RowID. It must match
            ' the parameter list above.
            Dim results() As Object = Me.Invoke("SaveTaxLabels", New Object() {Username, password, MCUserID, Tax1Label, Tax2Label, Tax3Label, RowID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveTaxLabelsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal Tax1Label As String, ByVal Tax2Label As String, ByVal Tax3Label As String, ByVal RowID As Integer)
            Me.SaveTaxLabelsAsync(Username, password, MCUserID, Tax1Label, Tax2Label, Tax3Label, RowID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same seven values as SaveTaxLabels, plus userState, which is returned with the
        ''' completion.
        ''' </summary>
        Public Overloads Sub SaveTaxLabelsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal Tax1Label As String, ByVal Tax2Label As String, ByVal Tax3Label As String, ByVal RowID As Integer, ByVal userState As Object)
            If (Me.SaveTaxLabelsOperationCompleted Is Nothing) Then
                Me.SaveTaxLabelsOperationCompleted = AddressOf Me.OnSaveTaxLabelsOperationCompleted
            End If
            Me.InvokeAsync("SaveTaxLabels", New Object() {Username, password, MCUserID, Tax1Label, Tax2Label, Tax3Label, RowID}, Me.SaveTaxLabelsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The String reply to a label save is wrapped in SaveTaxLabelsCompletedEventArgs.
        ''' </summary>
        Private Sub OnSaveTaxLabelsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveTaxLabelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveTaxLabelsCompleted(Me, New SaveTaxLabelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like GetMC, this operation sends no username or password, only an integer id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetTaxReportDateMethod", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTaxReportDateMethod(ByVal MCUserID As Integer) As Integer
            ' For example, GetTaxReportDateMethod(42) sends the one-element array {42}, and the
            ' reply's first element is converted to Integer.
            Dim results() As Object = Me.Invoke("GetTaxReportDateMethod", New Object() {MCUserID})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetTaxReportDateMethodAsync(ByVal MCUserID As Integer)
            Me.GetTaxReportDateMethodAsync(MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the stored delegate on every call after the first one on this instance.
        ''' </summary>
        Public Overloads Sub GetTaxReportDateMethodAsync(ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetTaxReportDateMethodOperationCompleted Is Nothing) Then
                Me.GetTaxReportDateMethodOperationCompleted = AddressOf Me.OnGetTaxReportDateMethodOperationCompleted
            End If
            Me.InvokeAsync("GetTaxReportDateMethod", New Object() {MCUserID}, Me.GetTaxReportDateMethodOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTaxReportDateMethodCompleted with the Integer result wrapped in typed args.
        ''' </summary>
        Private Sub OnGetTaxReportDateMethodOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTaxReportDateMethodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTaxReportDateMethodCompleted(Me, New GetTaxReportDateMethodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DateRange is sent as a plain Integer with no client-side interpretation. Its meaning is
        ''' settled entirely by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCTaxReport", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCTaxReport(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal DateRange As Integer) As System.Data.DataSet
            ' Four values are sent: the credentials, MCUserID and DateRange.
            Dim results() As Object = Me.Invoke("GetMCTaxReport", New Object() {Username, password, MCUserID, DateRange})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMCTaxReportAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal DateRange As Integer)
            Me.GetMCTaxReportAsync(Username, password, MCUserID, DateRange, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous tax report request follows the same delegate and userState rules as the
        ''' other operations in this class.
        ''' </summary>
        Public Overloads Sub GetMCTaxReportAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal DateRange As Integer, ByVal userState As Object)
            If (Me.GetMCTaxReportOperationCompleted Is Nothing) Then
                Me.GetMCTaxReportOperationCompleted = AddressOf Me.OnGetMCTaxReportOperationCompleted
            End If
            Me.InvokeAsync("GetMCTaxReport", New Object() {Username, password, MCUserID, DateRange}, Me.GetMCTaxReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCTaxReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCTaxReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMCTaxReportCompleted(Me, New GetMCTaxReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a single UserID and returns an Integer. No credentials are part of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMC", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMC(ByVal UserID As Integer) As Integer
            ' The array has one element, the UserID.
            Dim results() As Object = Me.Invoke("GetMC", New Object() {UserID})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetMCAsync(ByVal UserID As Integer)
            Me.GetMCAsync(UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' First use stores OnGetMCOperationCompleted in the field, and every later call reuses it.
        ''' </summary>
        Public Overloads Sub GetMCAsync(ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetMCOperationCompleted Is Nothing) Then
                Me.GetMCOperationCompleted = AddressOf Me.OnGetMCOperationCompleted
            End If
            Me.InvokeAsync("GetMC", New Object() {UserID}, Me.GetMCOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetMCCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnGetMCOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMCCompleted(Me, New GetMCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is spelled UserName here, unlike Username elsewhere. Because element names
        ''' follow parameter names, that spelling is what appears in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookingRequirements", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookingRequirements(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetBookingRequirements", New Object() {UserName, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetBookingRequirementsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetBookingRequirementsAsync(UserName, Password, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three values as the blocking call and reports through
        ''' GetBookingRequirementsCompleted.
        ''' </summary>
        Public Overloads Sub GetBookingRequirementsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetBookingRequirementsOperationCompleted Is Nothing) Then
                Me.GetBookingRequirementsOperationCompleted = AddressOf Me.OnGetBookingRequirementsOperationCompleted
            End If
            Me.InvokeAsync("GetBookingRequirements", New Object() {UserName, Password, UserID}, Me.GetBookingRequirementsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingRequirementsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBookingRequirementsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBookingRequirementsCompleted(Me, New GetBookingRequirementsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet as dst. Its schema and rows are serialized into the request, so
        ''' large sets make large requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBookingRequirements", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookingRequirements(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet) As String
            ' The order is credentials, MCUserID, then the DataSet, and the reply is a single
            ' String.
            Dim results() As Object = Me.Invoke("SaveBookingRequirements", New Object() {Username, Password, MCUserID, dst})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveBookingRequirementsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet)
            Me.SaveBookingRequirementsAsync(Username, Password, MCUserID, dst, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet is serialized by the protocol when the request is sent, not at the moment
        ''' this method returns. Changes made to dst before the request goes out may therefore be
        ''' included.
        ''' </summary>
        Public Overloads Sub SaveBookingRequirementsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveBookingRequirementsOperationCompleted Is Nothing) Then
                Me.SaveBookingRequirementsOperationCompleted = AddressOf Me.OnSaveBookingRequirementsOperationCompleted
            End If
            Me.InvokeAsync("SaveBookingRequirements", New Object() {Username, Password, MCUserID, dst}, Me.SaveBookingRequirementsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveBookingRequirementsCompleted with the String reply wrapped in typed args.
        ''' </summary>
        Private Sub OnSaveBookingRequirementsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBookingRequirementsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBookingRequirementsCompleted(Me, New SaveBookingRequirementsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so the request body is just the empty wrapper element for the
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCleanTypes", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCleanTypes() As System.Data.DataSet
            ' New Object(-1) {} declares an upper bound of -1 and so creates an array of length 0.
            ' Invoke still receives an array rather than Nothing.
            Dim results() As Object = Me.Invoke("GetCleanTypes", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCleanTypesAsync()
            Me.GetCleanTypesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Sets up the completion delegate field on first use before starting the call.
        ''' </summary>
        Public Overloads Sub GetCleanTypesAsync(ByVal userState As Object)
            If (Me.GetCleanTypesOperationCompleted Is Nothing) Then
                Me.GetCleanTypesOperationCompleted = AddressOf Me.OnGetCleanTypesOperationCompleted
            End If
            ' Uses the same zero-length array as the blocking call, matching an operation that has
            ' no parameters.
            Me.InvokeAsync("GetCleanTypes", New Object(-1) {}, Me.GetCleanTypesOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
