' Wraps a remote SOAP service as a typed client. Each remote operation has three entry points: a
' blocking function that packs its arguments into a positional Object array for Invoke and casts
' the first result, an asynchronous overload without state that forwards Nothing, and an overload
' taking userState that calls InvokeAsync. Asynchronous replies return through a per-operation
' delegate field, created on first use and then reused, whose private handler turns the raw
' InvokeCompletedEventArgs into a typed Completed event. CancelAsync stops a pending call
' identified by its userState. sGeoCordinates is an XML-serializable pair of text coordinates in
' the service namespace.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for a SendGuestConfirmation asynchronous call; it takes the untyped
        ''' argument that InvokeAsync hands back and re-publishes it as a
        ''' SendGuestConfirmationCompleted event.
        ''' </summary>
        Private Sub OnSendGuestConfirmationOperationCompleted(ByVal arg As Object)
            ' SendGuestConfirmationCompletedEvent is the delegate field that Visual Basic uses to
            ' back the event, and it is Nothing while no handler is attached; in that case the
            ' reply, including any error, is dropped without notice.
            If (Not (Me.SendGuestConfirmationCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs to this callback, so the cast
                ' holds; any other argument type would raise InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation travel inside the event arguments rather than as
                ' exceptions, so a handler must check Error and Cancelled before it reads the
                ' result.
                RaiseEvent SendGuestConfirmationCompleted(Me, New SendGuestConfirmationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/EmailQuote", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailQuote(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal QuoteID As Integer, ByVal VisitorEmail As String, ByVal CopyQuoteToMC As Boolean, ByVal ReturnHTMLForPreviewOnly As Boolean, ByVal UseQuoteTemplateID As Integer) As String
            ' Invoke blocks until the reply arrives and looks up this attributed method by the
            ' name string, so the string, the method name and the order of the array must all
            ' agree with the parameter list; a SOAP fault returned by the service surfaces here as
            ' an exception.
            Dim results() As Object = Me.Invoke("EmailQuote", New Object() {Username, Password, PropertyID, UserID, QuoteID, VisitorEmail, CopyQuoteToMC, ReturnHTMLForPreviewOnly, UseQuoteTemplateID})
            ' The wrapped response carries its single return value at index 0; with Option Strict
            ' Off, a missing return element casts to Nothing rather than raising an error.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EmailQuoteAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal QuoteID As Integer, ByVal VisitorEmail As String, ByVal CopyQuoteToMC As Boolean, ByVal ReturnHTMLForPreviewOnly As Boolean, ByVal UseQuoteTemplateID As Integer)
            ' Forwards with a Nothing userState, so calls started through this overload carry no
            ' state that would tell them apart in EmailQuoteCompleted.
            Me.EmailQuoteAsync(Username, Password, PropertyID, UserID, QuoteID, VisitorEmail, CopyQuoteToMC, ReturnHTMLForPreviewOnly, UseQuoteTemplateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EmailQuoteAsync(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal QuoteID As Integer, ByVal VisitorEmail As String, ByVal CopyQuoteToMC As Boolean, ByVal ReturnHTMLForPreviewOnly As Boolean, ByVal UseQuoteTemplateID As Integer, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous EmailQuote call and kept in
            ' the field, so later calls on this instance reuse it instead of creating a new one.
            If (Me.EmailQuoteOperationCompleted Is Nothing) Then
                Me.EmailQuoteOperationCompleted = AddressOf Me.OnEmailQuoteOperationCompleted
            End If
            ' InvokeAsync returns at once; the reply is routed later through
            ' EmailQuoteOperationCompleted, posted to the synchronization context that was current
            ' at this call, such as the UI thread of a Windows Forms app.
            Me.InvokeAsync("EmailQuote", New Object() {Username, Password, PropertyID, UserID, QuoteID, VisitorEmail, CopyQuoteToMC, ReturnHTMLForPreviewOnly, UseQuoteTemplateID}, Me.EmailQuoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw completion of EmailQuote into an EmailQuoteCompleted event whose arguments
        ''' carry the results array, the error, the cancel flag and the caller's userState.
        ''' </summary>
        Private Sub OnEmailQuoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmailQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EmailQuoteCompleted(Me, New EmailQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CopyTaxableSettingsToAllProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CopyTaxableSettingsToAllProperties(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer) As String
            ' The four values fill the wrapped request elements in declaration order; UserID and
            ' SourcePropertyID are both Integer, so swapping them would still compile and would
            ' silently send the wrong numbers.
            Dim results() As Object = Me.Invoke("CopyTaxableSettingsToAllProperties", New Object() {Username, Password, UserID, SourcePropertyID})
            ' The returned string is passed back unchanged after the cast; this client does not
            ' interpret it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CopyTaxableSettingsToAllPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer)
            ' Delegates to the overload that takes state, passing Nothing, so both overloads share
            ' one code path.
            Me.CopyTaxableSettingsToAllPropertiesAsync(Username, Password, UserID, SourcePropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CopyTaxableSettingsToAllPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal userState As Object)
            ' Created once, then reused by every later CopyTaxableSettingsToAllPropertiesAsync
            ' call on this instance.
            If (Me.CopyTaxableSettingsToAllPropertiesOperationCompleted Is Nothing) Then
                Me.CopyTaxableSettingsToAllPropertiesOperationCompleted = AddressOf Me.OnCopyTaxableSettingsToAllPropertiesOperationCompleted
            End If
            ' userState is passed through untouched and comes back in the completed event
            ' arguments, which lets a caller match replies to requests when several are in flight.
            Me.InvokeAsync("CopyTaxableSettingsToAllProperties", New Object() {Username, Password, UserID, SourcePropertyID}, Me.CopyTaxableSettingsToAllPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CopyTaxableSettingsToAllPropertiesCompleted only when a handler is attached;
        ''' without one, the outcome of the call cannot be observed.
        ''' </summary>
        Private Sub OnCopyTaxableSettingsToAllPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CopyTaxableSettingsToAllPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CopyTaxableSettingsToAllPropertiesCompleted(Me, New CopyTaxableSettingsToAllPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveExtra", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveExtra(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal RowID As Integer, ByVal BasePrice As Decimal, ByVal Qty As Integer, ByVal PercentOfFeeToMConMCBooking As Integer, ByVal PercentOfFeeToMConOwnerBooking As Integer) As String
            ' BasePrice is sent as a Decimal but both percentages are whole Integers; under Option
            ' Strict Off, a caller passing 12.5 has it converted to 12 by banker's rounding before
            ' the call is made.
            Dim results() As Object = Me.Invoke("SaveExtra", New Object() {Username, Password, UserID, BookingID, RowID, BasePrice, Qty, PercentOfFeeToMConMCBooking, PercentOfFeeToMConOwnerBooking})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveExtraAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal RowID As Integer, ByVal BasePrice As Decimal, ByVal Qty As Integer, ByVal PercentOfFeeToMConMCBooking As Integer, ByVal PercentOfFeeToMConOwnerBooking As Integer)
            ' Forwards all nine arguments unchanged and passes Nothing as userState.
            Me.SaveExtraAsync(Username, Password, UserID, BookingID, RowID, BasePrice, Qty, PercentOfFeeToMConMCBooking, PercentOfFeeToMConOwnerBooking, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveExtraAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal RowID As Integer, ByVal BasePrice As Decimal, ByVal Qty As Integer, ByVal PercentOfFeeToMConMCBooking As Integer, ByVal PercentOfFeeToMConOwnerBooking As Integer, ByVal userState As Object)
            ' Same lazy setup as the other operations: the SaveExtra callback field is filled on
            ' first use and kept for the lifetime of the instance.
            If (Me.SaveExtraOperationCompleted Is Nothing) Then
                Me.SaveExtraOperationCompleted = AddressOf Me.OnSaveExtraOperationCompleted
            End If
            ' The request body matches the synchronous SaveExtra exactly; only the way the string
            ' result is delivered differs.
            Me.InvokeAsync("SaveExtra", New Object() {Username, Password, UserID, BookingID, RowID, BasePrice, Qty, PercentOfFeeToMConMCBooking, PercentOfFeeToMConOwnerBooking}, Me.SaveExtraOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' SaveExtraCompletedEventArgs is built from the four parts of the raw completion, so the
        ''' handler sees the results, any error, the cancel flag and userState.
        ''' </summary>
        Private Sub OnSaveExtraOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveExtraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveExtraCompleted(Me, New SaveExtraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBookingBaseRates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookingBaseRates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet goes into the request as XML together with its schema, so every table
            ' and row it holds adds to the message size.
            Dim results() As Object = Me.Invoke("SaveBookingBaseRates", New Object() {Username, Password, UserID, StaffID, PropertyID, BookingID, ds})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBookingBaseRatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards the DataSet reference and the five identifying values, with Nothing as
            ' userState.
            Me.SaveBookingBaseRatesAsync(Username, Password, UserID, StaffID, PropertyID, BookingID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBookingBaseRatesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Fills the SaveBookingBaseRates callback field on first use only; later calls reuse
            ' the stored delegate.
            If (Me.SaveBookingBaseRatesOperationCompleted Is Nothing) Then
                Me.SaveBookingBaseRatesOperationCompleted = AddressOf Me.OnSaveBookingBaseRatesOperationCompleted
            End If
            ' The DataSet is serialized when the request is written, so changing it before the
            ' asynchronous send happens may alter what is sent.
            Me.InvokeAsync("SaveBookingBaseRates", New Object() {Username, Password, UserID, StaffID, PropertyID, BookingID, ds}, Me.SaveBookingBaseRatesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Re-publishes the raw completion of SaveBookingBaseRates as a typed
        ''' SaveBookingBaseRatesCompleted event, but only when a handler is attached.
        ''' </summary>
        Private Sub OnSaveBookingBaseRatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBookingBaseRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBookingBaseRatesCompleted(Me, New SaveBookingBaseRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBookingBaseRate", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookingBaseRate(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal BaseRentalAmount As Decimal, ByVal BasePoolHeatAmount As Decimal, ByVal BaseCleaningFeeAmount As Decimal, ByVal BaseBookingFeeAmount As Decimal, ByVal Poolheat As Boolean, ByVal PaymentMethod As Integer, ByVal MCCommission As Decimal, ByVal UseCalculatedMCCommission As Boolean, ByVal MCCommissionPercent As Decimal, ByVal NetRentalRate As Decimal, ByVal PercentOfCleanFeeToMConMCBooking As Integer, ByVal PercentOfCleanFeeToMConOwnerBooking As Integer, ByVal AOACategory As Integer) As String
            ' Nineteen values are packed by position, and many neighbours share a type (four
            ' Decimal base amounts, two Integer clean-fee percentages, several Integer ids), so
            ' reordering either the signature or this array would compile and would send amounts
            ' to the wrong fields.
            Dim results() As Object = Me.Invoke("SaveBookingBaseRate", New Object() {Username, Password, UserID, StaffID, PropertyID, BookingID, BaseRentalAmount, BasePoolHeatAmount, BaseCleaningFeeAmount, BaseBookingFeeAmount, Poolheat, PaymentMethod, MCCommission, UseCalculatedMCCommission, MCCommissionPercent, NetRentalRate, PercentOfCleanFeeToMConMCBooking, PercentOfCleanFeeToMConOwnerBooking, AOACategory})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBookingBaseRateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal BaseRentalAmount As Decimal, ByVal BasePoolHeatAmount As Decimal, ByVal BaseCleaningFeeAmount As Decimal, ByVal BaseBookingFeeAmount As Decimal, ByVal Poolheat As Boolean, ByVal PaymentMethod As Integer, ByVal MCCommission As Decimal, ByVal UseCalculatedMCCommission As Boolean, ByVal MCCommissionPercent As Decimal, ByVal NetRentalRate As Decimal, ByVal PercentOfCleanFeeToMConMCBooking As Integer, ByVal PercentOfCleanFeeToMConOwnerBooking As Integer, ByVal AOACategory As Integer)
            ' Forwards all nineteen values and adds Nothing as userState.
            Me.SaveBookingBaseRateAsync(Username, Password, UserID, StaffID, PropertyID, BookingID, BaseRentalAmount, BasePoolHeatAmount, BaseCleaningFeeAmount, BaseBookingFeeAmount, Poolheat, PaymentMethod, MCCommission, UseCalculatedMCCommission, MCCommissionPercent, NetRentalRate, PercentOfCleanFeeToMConMCBooking, PercentOfCleanFeeToMConOwnerBooking, AOACategory, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBookingBaseRateAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal BaseRentalAmount As Decimal, ByVal BasePoolHeatAmount As Decimal, ByVal BaseCleaningFeeAmount As Decimal, ByVal BaseBookingFeeAmount As Decimal, ByVal Poolheat As Boolean, ByVal PaymentMethod As Integer, ByVal MCCommission As Decimal, ByVal UseCalculatedMCCommission As Boolean, ByVal MCCommissionPercent As Decimal, ByVal NetRentalRate As Decimal, ByVal PercentOfCleanFeeToMConMCBooking As Integer, ByVal PercentOfCleanFeeToMConOwnerBooking As Integer, ByVal AOACategory As Integer, ByVal userState As Object)
            ' The SaveBookingBaseRate callback field is assigned once on the first asynchronous
            ' call and reused after that.
            If (Me.SaveBookingBaseRateOperationCompleted Is Nothing) Then
                Me.SaveBookingBaseRateOperationCompleted = AddressOf Me.OnSaveBookingBaseRateOperationCompleted
            End If
            ' The array must list the nineteen values in the same order as the synchronous call;
            ' the two methods are kept in step only by hand.
            Me.InvokeAsync("SaveBookingBaseRate", New Object() {Username, Password, UserID, StaffID, PropertyID, BookingID, BaseRentalAmount, BasePoolHeatAmount, BaseCleaningFeeAmount, BaseBookingFeeAmount, Poolheat, PaymentMethod, MCCommission, UseCalculatedMCCommission, MCCommissionPercent, NetRentalRate, PercentOfCleanFeeToMConMCBooking, PercentOfCleanFeeToMConOwnerBooking, AOACategory}, Me.SaveBookingBaseRateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a SaveBookingBaseRateCompleted handler, any error from the asynchronous save is
        ''' silently discarded.
        ''' </summary>
        Private Sub OnSaveBookingBaseRateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveBookingBaseRateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBookingBaseRateCompleted(Me, New SaveBookingBaseRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/QBExport_Invoices", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QBExport_Invoices(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' StartDate and EndDate are written as xsd dateTime values; the Kind of each Date
            ' decides whether a time-zone offset is included, so Local and Unspecified dates for
            ' the same moment can reach the service differently.
            Dim results() As Object = Me.Invoke("QBExport_Invoices", New Object() {Username, Password, UserID, StartDate, EndDate})
            ' The reply is deserialized into a DataSet and cast; the tables it contains are
            ' defined by the service, not by this client.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub QBExport_InvoicesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' Forwards the date range unchanged, with Nothing as userState.
            Me.QBExport_InvoicesAsync(Username, Password, UserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub QBExport_InvoicesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' The QBExport_Invoices callback field is created on first use and shared by later
            ' asynchronous calls on this instance.
            If (Me.QBExport_InvoicesOperationCompleted Is Nothing) Then
                Me.QBExport_InvoicesOperationCompleted = AddressOf Me.OnQBExport_InvoicesOperationCompleted
            End If
            ' The date range is captured in the array now, and the DataSet result arrives later
            ' through QBExport_InvoicesCompleted.
            Me.InvokeAsync("QBExport_Invoices", New Object() {Username, Password, UserID, StartDate, EndDate}, Me.QBExport_InvoicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw completion into QBExport_InvoicesCompletedEventArgs so a handler can
        ''' reach the DataSet result, the error, the cancel flag and userState.
        ''' </summary>
        Private Sub OnQBExport_InvoicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.QBExport_InvoicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context captured when QBExport_InvoicesAsync was called, so a
                ' handler may bind the returned DataSet to UI controls directly in a forms app.
                RaiseEvent QBExport_InvoicesCompleted(Me, New QBExport_InvoicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base member with this signature, and it is Public so outside
            ' callers can cancel a pending call by the userState they started it with; that call's
            ' completed event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Classifies a URL as local when its host name is localhost and its port is 1024 or
        ''' higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty itself return False before a Uri is built, because the Uri
            ' constructor would throw on them.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any other text must be an absolute URI; otherwise this constructor throws
            ' UriFormatException to the caller.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18408"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cylavio.net/")>  _
    Public Class sGeoCordinates
        
        ''' <summary>
        ''' Backing field for Lat, holding the text exactly as received, with no numeric parsing or
        ''' range check.
        ''' </summary>
        Private latField As String
        
        ''' <summary>
        ''' Backing field for Lng, stored as text in the same way as Lat.
        ''' </summary>
        Private lngField As String
        
        '''<remarks/>
        Public Property Lat() As String
            Get
                Return Me.latField
            End Get
            Set
                ' The setter accepts any string, including Nothing; XmlSerializer leaves a Nothing
                ' value out of the serialized element.
                Me.latField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lng() As String
            Get
                Return Me.lngField
            End Get
            Set
                ' As with Lat, nothing here checks that the value is a number, so malformed text
                ' passes through to the service unchanged.
                Me.lngField = value
            End Set
        End Property
    End Class
    
End Namespace
