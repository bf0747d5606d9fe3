' Sends SOAP requests to a remote web service for bookings, rate settings, website settings,
' countries, languages, occupancy reports and locations, and turns each reply into a string,
' number, Boolean, DataSet or settings object. An operation appears as a blocking method that
' passes its values to Invoke as an ordered array, and as async overloads: the short one forwards
' with a Nothing user state, while the long one creates the operation's completion delegate on
' first use and calls InvokeAsync with the same array. When an async request finishes, the base
' class calls the matching private On...OperationCompleted method. That method wraps the
' InvokeCompletedEventArgs in the operation's own event-args type and raises its Completed event
' if a handler is attached. The delegate fields and events live on the instance, so a client
' object raises events only for calls it started itself. Option Strict Off would allow implicit
' narrowing, but every conversion shown here is an explicit CType.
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
        Public Overloads Sub CopyWebsiteSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal SourceUserID As Integer, ByVal DestinationUserID As Integer, ByVal CopySiteSettings As Boolean, ByVal CopyWebTemplate As Boolean, ByVal CopyCustomPages As Boolean)
            ' Starts the call with no user state, so a completed handler cannot tell this call
            ' apart from other calls of the same operation by UserState.
            Me.CopyWebsiteSettingsAsync(Username, Password, SourceUserID, DestinationUserID, CopySiteSettings, CopyWebTemplate, CopyCustomPages, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CopyWebsiteSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal SourceUserID As Integer, ByVal DestinationUserID As Integer, ByVal CopySiteSettings As Boolean, ByVal CopyWebTemplate As Boolean, ByVal CopyCustomPages As Boolean, ByVal userState As Object)
            ' Created on the first async call and reused afterwards, so later calls of this
            ' operation share one delegate.
            If (Me.CopyWebsiteSettingsOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the handler to this particular instance, so the stored
                ' delegate routes a finished call back to the client object that started it and to
                ' the handlers attached to that object.
                Me.CopyWebsiteSettingsOperationCompleted = AddressOf Me.OnCopyWebsiteSettingsOperationCompleted
            End If
            ' The string must match a method of this class exactly, because InvokeAsync reads that
            ' method's SoapDocumentMethodAttribute to build the request. The array values are
            ' matched by position, so they must follow that method's parameter order. A non-null
            ' userState must be unique among the calls still outstanding on this instance, or
            ' InvokeAsync throws; the same object passed to CancelAsync cancels just that call.
            Me.InvokeAsync("CopyWebsiteSettings", New Object() {Username, Password, SourceUserID, DestinationUserID, CopySiteSettings, CopyWebTemplate, CopyCustomPages}, Me.CopyWebsiteSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the SynchronizationContext captured when the async call was started. Handlers of
        ''' a call started from a form's thread therefore run on that thread and may touch controls
        ''' directly. A call started from a thread with no context completes on a thread-pool
        ''' thread.
        ''' </summary>
        Private Sub OnCopyWebsiteSettingsOperationCompleted(ByVal arg As Object)
            ' CopyWebsiteSettingsCompletedEvent is the hidden field VB creates for the event. When
            ' no handler is attached, the outcome is dropped without building event arguments.
            If (Not (Me.CopyWebsiteSettingsCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs, which carries
                ' the results, error, cancel flag and user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On failure or cancellation Results holds no return value, so handlers have to
                ' check Error and Cancelled before reading the result.
                RaiseEvent CopyWebsiteSettingsCompleted(Me, New CopyWebsiteSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer) As String
            ' Blocks the calling thread until the response arrives or the request times out, so a
            ' form calling this stops responding meanwhile. A SOAP fault surfaces as a
            ' SoapException thrown here, not as a return value.
            Dim results() As Object = Me.Invoke("DeleteBooking", New Object() {Username, Password, UserID, BookingID, PropertyID})
            ' With the wrapped parameter style, results(0) is the return element. A nil or missing
            ' element comes back as Nothing, and CType passes Nothing through, so callers must
            ' handle a Nothing string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer)
            ' Forwards the same five values in the same order; a call with UserID 12, BookingID
            ' 340 and PropertyID 7 reaches the array below with those numbers at positions 2, 3
            ' and 4.
            Me.DeleteBookingAsync(Username, Password, UserID, BookingID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BookingID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Each operation has its own delegate field, and this one serves only DeleteBooking
            ' calls, so a finished DeleteBooking call can only reach
            ' OnDeleteBookingOperationCompleted.
            If (Me.DeleteBookingOperationCompleted Is Nothing) Then
                Me.DeleteBookingOperationCompleted = AddressOf Me.OnDeleteBookingOperationCompleted
            End If
            ' BookingID and PropertyID are both Integer, so swapping them here would still compile
            ' yet send the booking number in the property slot; the order must follow
            ' DeleteBooking's parameters, because InvokeAsync builds the message from that
            ' method's description.
            Me.InvokeAsync("DeleteBooking", New Object() {Username, Password, UserID, BookingID, PropertyID}, Me.DeleteBookingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Dispatched like the CopyWebsiteSettings handler, so a form that calls DeleteBookingAsync
        ''' receives DeleteBookingCompleted on its own thread.
        ''' </summary>
        Private Sub OnDeleteBookingOperationCompleted(ByVal arg As Object)
            ' DeleteBookingCompletedEvent stays Nothing until a handler is added with AddHandler
            ' or Handles, and becomes Nothing again once the last handler is removed.
            If (Not (Me.DeleteBookingCompletedEvent) Is Nothing) Then
                ' Any argument other than an InvokeCompletedEventArgs would make this CType throw
                ' InvalidCastException, so this method is only meant to be reached through the
                ' delegate passed to InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string the service returned is carried in invokeArgs.Results; when Error is
                ' set or Cancelled is True there is no string, yet the event is still raised so
                ' that handlers learn the outcome.
                RaiseEvent DeleteBookingCompleted(Me, New DeleteBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCountries", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCountries(ByVal Username As String, ByVal Password As String) As System.Data.DataSet
            ' Every operation takes Username and Password as its first two values, and they are
            ' sent again with each call.
            Dim results() As Object = Me.Invoke("GetCountries", New Object() {Username, Password})
            ' The DataSet is rebuilt from the response, so its tables and columns are whatever the
            ' service sends. It is Nothing if the response carries none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCountriesAsync(ByVal Username As String, ByVal Password As String)
            ' GetCountries needs only the credentials, so just two values and Nothing are
            ' forwarded; it is the only operation in this file whose request carries no user ID.
            Me.GetCountriesAsync(Username, Password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCountriesAsync(ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            ' GetCountriesOperationCompleted is Nothing only before the first async GetCountries
            ' call on this instance, and from then on this branch is skipped.
            If (Me.GetCountriesOperationCompleted Is Nothing) Then
                Me.GetCountriesOperationCompleted = AddressOf Me.OnGetCountriesOperationCompleted
            End If
            ' The two-entry array matches GetCountries' two parameters; a parameter added to
            ' GetCountries must also be added here at the same position, or the async request will
            ' no longer match the description taken from the blocking method.
            Me.InvokeAsync("GetCountries", New Object() {Username, Password}, Me.GetCountriesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised once, at completion, to whatever handlers are attached at that
        ''' moment, so a handler attached after the reply has arrived never sees that result.
        ''' </summary>
        Private Sub OnGetCountriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCountriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the DataSet through GetCountriesCompletedEventArgs, which is built
                ' from Results; a cancelled or failed call delivers no DataSet.
                RaiseEvent GetCountriesCompleted(Me, New GetCountriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetGeneralRateSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetGeneralRateSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' UserID goes at position 2, right after the credentials, as in every operation in
            ' this file that has a UserID parameter.
            Dim results() As Object = Me.Invoke("GetGeneralRateSettings", New Object() {Username, Password, UserID})
            ' The DataSet returned here is the type that SaveGeneralRateSettings accepts, so it
            ' can be edited in place and handed to that method with its edits marked on the rows.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGeneralRateSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' The three values are forwarded unchanged, so the only difference from calling the
            ' overload below directly is the Nothing user state.
            Me.GetGeneralRateSettingsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGeneralRateSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetGeneralRateSettingsOperationCompleted Is Nothing) Then
                Me.GetGeneralRateSettingsOperationCompleted = AddressOf Me.OnGetGeneralRateSettingsOperationCompleted
            End If
            ' Uses the same three values, in the same order, as the blocking
            ' GetGeneralRateSettings; the method name string ties this call to that method's SOAP
            ' action.
            Me.InvokeAsync("GetGeneralRateSettings", New Object() {Username, Password, UserID}, Me.GetGeneralRateSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished GetGeneralRateSettingsAsync call, whether it succeeded,
        ''' failed or was cancelled, and the three outcomes differ only in the fields of invokeArgs.
        ''' </summary>
        Private Sub OnGetGeneralRateSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGeneralRateSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four parts of invokeArgs are handed on, so handlers can match the call to
                ' its userState even when Error is set.
                RaiseEvent GetGeneralRateSettingsCompleted(Me, New GetGeneralRateSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveGeneralRateSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveGeneralRateSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet is written into the request with its schema and as a diffgram, so row
            ' states and original values travel with it. Calling AcceptChanges before this call
            ' changes what the service receives, and every table it holds adds to the request
            ' size.
            Dim results() As Object = Me.Invoke("SaveGeneralRateSettings", New Object() {Username, Password, UserID, ds})
            ' The reply string is returned as it is, and nothing here parses or checks it, so
            ' deciding what a given string means is left to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveGeneralRateSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' DataSet is a reference type, so the overload below receives the very DataSet object
            ' the caller passed, not a copy.
            Me.SaveGeneralRateSettingsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveGeneralRateSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The plural and singular save operations keep separate delegate fields and events, so
            ' a finished SaveGeneralRateSettings call raises only SaveGeneralRateSettingsCompleted
            ' and never SaveGeneralRateSettingCompleted.
            If (Me.SaveGeneralRateSettingsOperationCompleted Is Nothing) Then
                Me.SaveGeneralRateSettingsOperationCompleted = AddressOf Me.OnSaveGeneralRateSettingsOperationCompleted
            End If
            ' ds takes position 3, after UserID, which matches the parameter order of
            ' SaveGeneralRateSettings; the attribute on that method decides how the DataSet is
            ' written into the request.
            Me.InvokeAsync("SaveGeneralRateSettings", New Object() {Username, Password, UserID, ds}, Me.SaveGeneralRateSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveGeneralRateSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveGeneralRateSettingsCompletedEvent) Is Nothing) Then
                ' invokeArgs.UserState gives back the object passed as userState to
                ' SaveGeneralRateSettingsAsync, so a caller saving several DataSets at once can
                ' tell which reply belongs to which DataSet.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveGeneralRateSettingsCompleted(Me, New SaveGeneralRateSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveGeneralRateSetting", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveGeneralRateSetting(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal RateSets_DaysInMonth As Integer, ByVal RateSets_BasedOnArrivalDateBandOnly As Boolean, ByVal RateSets_CombinationMonthlyCalcs As Boolean, ByVal RateSets_DefaultWDM As Integer, ByVal RateSets_DefaultArrivalDays As Integer, ByVal RateSets_DefaultDepartureDays As Integer, ByVal RateSets_DefaultMinNights As Integer, ByVal RateSets_DefaultCurrency As String) As String
            ' Twelve values are matched by position to the parameters above. Adding, removing or
            ' reordering a parameter means changing this array in step, here and in the async
            ' overload.
            Dim results() As Object = Me.Invoke("SaveGeneralRateSetting", New Object() {Username, Password, UserID, RowID, RateSets_DaysInMonth, RateSets_BasedOnArrivalDateBandOnly, RateSets_CombinationMonthlyCalcs, RateSets_DefaultWDM, RateSets_DefaultArrivalDays, RateSets_DefaultDepartureDays, RateSets_DefaultMinNights, RateSets_DefaultCurrency})
            ' The singular save also answers with a string, which is returned unchanged, just like
            ' the one from SaveGeneralRateSettings.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveGeneralRateSettingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal RateSets_DaysInMonth As Integer, ByVal RateSets_BasedOnArrivalDateBandOnly As Boolean, ByVal RateSets_CombinationMonthlyCalcs As Boolean, ByVal RateSets_DefaultWDM As Integer, ByVal RateSets_DefaultArrivalDays As Integer, ByVal RateSets_DefaultDepartureDays As Integer, ByVal RateSets_DefaultMinNights As Integer, ByVal RateSets_DefaultCurrency As String)
            ' Forwards thirteen arguments, the twelve request values plus Nothing; RowID sits at
            ' index 3, and RateSets_DefaultCurrency, the only String after the password, sits at
            ' index 11.
            Me.SaveGeneralRateSettingAsync(Username, Password, UserID, RowID, RateSets_DaysInMonth, RateSets_BasedOnArrivalDateBandOnly, RateSets_CombinationMonthlyCalcs, RateSets_DefaultWDM, RateSets_DefaultArrivalDays, RateSets_DefaultDepartureDays, RateSets_DefaultMinNights, RateSets_DefaultCurrency, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveGeneralRateSettingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal RateSets_DaysInMonth As Integer, ByVal RateSets_BasedOnArrivalDateBandOnly As Boolean, ByVal RateSets_CombinationMonthlyCalcs As Boolean, ByVal RateSets_DefaultWDM As Integer, ByVal RateSets_DefaultArrivalDays As Integer, ByVal RateSets_DefaultDepartureDays As Integer, ByVal RateSets_DefaultMinNights As Integer, ByVal RateSets_DefaultCurrency As String, ByVal userState As Object)
            ' The operation names SaveGeneralRateSetting and SaveGeneralRateSettings differ only
            ' by the final s, and the string alone decides which method's attribute and parameter
            ' list InvokeAsync uses, so the name and the array must move together when code is
            ' copied between the two.
            If (Me.SaveGeneralRateSettingOperationCompleted Is Nothing) Then
                Me.SaveGeneralRateSettingOperationCompleted = AddressOf Me.OnSaveGeneralRateSettingOperationCompleted
            End If
            ' Must list the same values in the same order as the array in SaveGeneralRateSetting.
            Me.InvokeAsync("SaveGeneralRateSetting", New Object() {Username, Password, UserID, RowID, RateSets_DaysInMonth, RateSets_BasedOnArrivalDateBandOnly, RateSets_CombinationMonthlyCalcs, RateSets_DefaultWDM, RateSets_DefaultArrivalDays, RateSets_DefaultDepartureDays, RateSets_DefaultMinNights, RateSets_DefaultCurrency}, Me.SaveGeneralRateSettingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised on the captured context like the other handlers; a handler attached only to the
        ''' plural save's event is not called from here.
        ''' </summary>
        Private Sub OnSaveGeneralRateSettingOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveGeneralRateSettingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RowID, index 3 in the request, is not echoed back here, so a caller running
                ' several row saves at once has to tell the replies apart by userState.
                RaiseEvent SaveGeneralRateSettingCompleted(Me, New SaveGeneralRateSettingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDateBandInfoForAddBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDateBandInfoForAddBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SSAgentUserID As Integer, <System.Xml.Serialization.XmlElementAttribute("GetBookings")> ByVal GetBookings1 As Boolean, ByVal GetAOAInfo As Boolean) As sAddBookingSettings
            ' GetBookings1 goes on the wire as the GetBookings element because of its
            ' XmlElementAttribute. Renaming the VB parameter leaves the request unchanged, but
            ' dropping the attribute would rename the element the service receives.
            Dim results() As Object = Me.Invoke("GetDateBandInfoForAddBooking", New Object() {Username, Password, UserID, PropertyID, SSAgentUserID, GetBookings1, GetAOAInfo})
            ' CType returns Nothing if the return element is absent, and throws
            ' InvalidCastException if results(0) holds an object of some other type.
            Return CType(results(0),sAddBookingSettings)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDateBandInfoForAddBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SSAgentUserID As Integer, ByVal GetBookings1 As Boolean, ByVal GetAOAInfo As Boolean)
            ' The async overloads name the flag GetBookings1 without an XmlElementAttribute, yet
            ' the request still carries a GetBookings element, because InvokeAsync builds the
            ' message from the parameters of GetDateBandInfoForAddBooking and not from these
            ' overloads.
            Me.GetDateBandInfoForAddBookingAsync(Username, Password, UserID, PropertyID, SSAgentUserID, GetBookings1, GetAOAInfo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDateBandInfoForAddBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SSAgentUserID As Integer, ByVal GetBookings1 As Boolean, ByVal GetAOAInfo As Boolean, ByVal userState As Object)
            If (Me.GetDateBandInfoForAddBookingOperationCompleted Is Nothing) Then
                Me.GetDateBandInfoForAddBookingOperationCompleted = AddressOf Me.OnGetDateBandInfoForAddBookingOperationCompleted
            End If
            ' GetBookings1 and GetAOAInfo are adjacent Booleans at positions 5 and 6, so swapping
            ' them compiles but flips which flag the service receives.
            Me.InvokeAsync("GetDateBandInfoForAddBooking", New Object() {Username, Password, UserID, PropertyID, SSAgentUserID, GetBookings1, GetAOAInfo}, Me.GetDateBandInfoForAddBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDateBandInfoForAddBookingOperationCompleted(ByVal arg As Object)
            ' The check is made when the call completes, not when it starts, so removing the last
            ' handler while the request is still in flight drops the reply.
            If (Not (Me.GetDateBandInfoForAddBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sAddBookingSettings result reaches handlers inside the event args, and a
                ' failed or cancelled call leaves none to read.
                RaiseEvent GetDateBandInfoForAddBookingCompleted(Me, New GetDateBandInfoForAddBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebsiteLanguages", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetWebsiteLanguages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Same three-value shape as GetGeneralRateSettings and GetLocations: the credentials
            ' first, then UserID.
            Dim results() As Object = Me.Invoke("GetWebsiteLanguages", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetWebsiteLanguagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards the three values with Nothing, and the overload below does the delegate
            ' setup and the InvokeAsync call.
            Me.GetWebsiteLanguagesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetWebsiteLanguagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetWebsiteLanguagesOperationCompleted Is Nothing) Then
                Me.GetWebsiteLanguagesOperationCompleted = AddressOf Me.OnGetWebsiteLanguagesOperationCompleted
            End If
            ' The name string and the three-entry array must both stay in step with the blocking
            ' GetWebsiteLanguages for the async request to match it.
            Me.InvokeAsync("GetWebsiteLanguages", New Object() {Username, Password, UserID}, Me.GetWebsiteLanguagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised once for each finished GetWebsiteLanguagesAsync call; two calls in flight produce
        ''' two events, in the order their replies complete, which need not be the order they were
        ''' started.
        ''' </summary>
        Private Sub OnGetWebsiteLanguagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWebsiteLanguagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWebsiteLanguagesCompleted(Me, New GetWebsiteLanguagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOccupancyReports", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOccupancyReports(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeDeletedProperties As Boolean) As System.Data.DataSet
            ' Both dates are sent as full date-time values, so the time of day and the
            ' DateTimeKind of each one go into the request, not just the calendar date.
            Dim results() As Object = Me.Invoke("GetOccupancyReports", New Object() {Username, Password, UserID, StartDate, EndDate, IncludeDeletedProperties})
            ' IncludeDeletedProperties travels as a plain Boolean at position 5, after both dates,
            ' and the DataSet that comes back is cast without any check of its contents.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOccupancyReportsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeDeletedProperties As Boolean)
            ' Date is a structure, so StartDate and EndDate are copied into this call, and
            ' changing the caller's variables afterwards does not alter the request.
            Me.GetOccupancyReportsAsync(Username, Password, UserID, StartDate, EndDate, IncludeDeletedProperties, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOccupancyReportsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeDeletedProperties As Boolean, ByVal userState As Object)
            If (Me.GetOccupancyReportsOperationCompleted Is Nothing) Then
                Me.GetOccupancyReportsOperationCompleted = AddressOf Me.OnGetOccupancyReportsOperationCompleted
            End If
            ' StartDate and EndDate are both Date, so swapping them compiles; nothing here checks
            ' that StartDate comes first, so a reversed range reaches the service exactly as
            ' given.
            Me.InvokeAsync("GetOccupancyReports", New Object() {Username, Password, UserID, StartDate, EndDate, IncludeDeletedProperties}, Me.GetOccupancyReportsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOccupancyReportsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOccupancyReportsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the report DataSet together with the userState of the call,
                ' which lets several report ranges requested at once be told apart.
                RaiseEvent GetOccupancyReportsCompleted(Me, New GetOccupancyReportsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AllowCCDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AllowCCDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As Boolean
            ' The request sends only the credentials and UserID, and the reply is a single Boolean
            ' element read back from results(0).
            Dim results() As Object = Me.Invoke("AllowCCDetails", New Object() {Username, Password, UserID})
            ' Were results(0) Nothing, VB's CType would turn it into False, so a missing value
            ' reads the same as a refusal.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AllowCCDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.AllowCCDetailsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AllowCCDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.AllowCCDetailsOperationCompleted Is Nothing) Then
                Me.AllowCCDetailsOperationCompleted = AddressOf Me.OnAllowCCDetailsOperationCompleted
            End If
            ' Sends the same three values as AllowCCDetails in the same order; on this path a
            ' failed call reports its exception through Error in the completed event instead of
            ' throwing from this method.
            Me.InvokeAsync("AllowCCDetails", New Object() {Username, Password, UserID}, Me.AllowCCDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A handler attached after the call starts still receives the event, as long as it is
        ''' attached before the reply arrives, because the event field is only checked here.
        ''' </summary>
        Private Sub OnAllowCCDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AllowCCDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AllowCCDetailsCompleted(Me, New AllowCCDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetLocations", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetLocations(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' GetLocations and GetWebsiteLocationLists take identical values and differ only in
            ' the operation name string, which selects the SOAP action and the reply element to
            ' read.
            Dim results() As Object = Me.Invoke("GetLocations", New Object() {Username, Password, UserID})
            ' As with the other DataSet results, the content is shaped by the service and may be
            ' Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLocationsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetLocationsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLocationsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetLocationsOperationCompleted Is Nothing) Then
                Me.GetLocationsOperationCompleted = AddressOf Me.OnGetLocationsOperationCompleted
            End If
            ' The array matches the blocking GetLocations position for position: credentials at 0
            ' and 1, UserID at 2.
            Me.InvokeAsync("GetLocations", New Object() {Username, Password, UserID}, Me.GetLocationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLocationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet result and the call's userState reach handlers of
                ' GetLocationsCompleted only, never the handlers of the website location lists
                ' event.
                RaiseEvent GetLocationsCompleted(Me, New GetLocationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebsiteLocationLists", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetWebsiteLocationLists(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' The reply is read from this operation's own response element, separately from the
            ' reply of GetLocations, although both end up as a DataSet.
            Dim results() As Object = Me.Invoke("GetWebsiteLocationLists", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetWebsiteLocationListsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Three values plus Nothing are forwarded, and the overload below owns the delegate
            ' setup for this operation.
            Me.GetWebsiteLocationListsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetWebsiteLocationListsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetWebsiteLocationListsOperationCompleted Is Nothing) Then
                Me.GetWebsiteLocationListsOperationCompleted = AddressOf Me.OnGetWebsiteLocationListsOperationCompleted
            End If
            ' Uses the GetWebsiteLocationLists name string, so a mix-up with GetLocations here
            ' would still compile and quietly call the other operation.
            Me.InvokeAsync("GetWebsiteLocationLists", New Object() {Username, Password, UserID}, Me.GetWebsiteLocationListsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Kept apart from OnGetLocationsOperationCompleted even though both carry a DataSet, so
        ''' each operation's handlers see only their own replies.
        ''' </summary>
        Private Sub OnGetWebsiteLocationListsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWebsiteLocationListsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWebsiteLocationListsCompleted(Me, New GetWebsiteLocationListsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddWebsiteLocation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AddWebsiteLocation(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LocationName As String, ByVal CountryID As Integer, ByVal StateID As Integer, ByVal CityID As Integer, ByVal CommunityID As Integer) As Integer
            ' LocationName is at position 3, and the four Integer IDs follow at positions 4 to 7
            ' in the order CountryID, StateID, CityID, CommunityID; swapping two of them compiles
            ' and sends each ID in the other's slot.
            Dim results() As Object = Me.Invoke("AddWebsiteLocation", New Object() {Username, Password, UserID, LocationName, CountryID, StateID, CityID, CommunityID})
            ' Were results(0) Nothing, CType would give 0, which callers cannot tell apart from a
            ' service that returned 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddWebsiteLocationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LocationName As String, ByVal CountryID As Integer, ByVal StateID As Integer, ByVal CityID As Integer, ByVal CommunityID As Integer)
            ' Forwards with a Nothing userState, like the other short async overloads.
            Me.AddWebsiteLocationAsync(Username, Password, UserID, LocationName, CountryID, StateID, CityID, CommunityID, Nothing)
        End Sub
        
    End Class
    
End Namespace
