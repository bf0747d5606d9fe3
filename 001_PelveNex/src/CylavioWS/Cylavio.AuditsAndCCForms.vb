' Calls remote SOAP operations that return audit history, card-form settings, card email
' templates, web SEO data and a property name, each offered in a blocking and an event-based form.
' A blocking method hands its operation name and an ordered argument array to the base class
' Invoke and casts element 0 of the reply. An Async overload lazily creates a reusable callback
' field and starts InvokeAsync. When the reply arrives, that callback rewraps the base completion
' arguments into a typed args object and raises the matching Completed event. Each operation uses
' its own callback field and event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCleansAudit", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCleansAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal CleanID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' Invoke finds this method by the name string and maps the array to its parameters by
            ' position, so the 13 values must stay in declaration order: Username at index 0,
            ' StartDate at 5, CleanID at 11 and BookingID at 12. A SOAP fault or transport failure
            ' surfaces here as an exception rather than a return value.
            Dim results() As Object = Me.Invoke("GetCleansAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, CleanID, BookingID})
            ' Element 0 of the reply array holds the operation's return value. An empty result
            ' element gives Nothing, and a reply of another type makes CType throw
            ' InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCleansAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal CleanID As Integer, ByVal BookingID As Integer)
            ' Passes Nothing as userState, so the completion handler cannot tell this call apart
            ' from other state-less calls. Callers that run several calls at once or need
            ' CancelAsync should use the overload that takes userState.
            Me.GetCleansAuditAsync(Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, CleanID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCleansAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal CleanID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' The callback delegate is built only on the first async call and then reused, so
            ' later calls skip allocating a new delegate.
            If (Me.GetCleansAuditOperationCompleted Is Nothing) Then
                ' Binds the callback to this instance, so the Completed event is raised on this
                ' same proxy object.
                Me.GetCleansAuditOperationCompleted = AddressOf Me.OnGetCleansAuditOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback later runs on the synchronization context
            ' that was current when this line ran, for example a UI thread, and userState comes
            ' back unchanged in the event args.
            Me.InvokeAsync("GetCleansAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, CleanID, BookingID}, Me.GetCleansAuditOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCleansAuditOperationCompleted(ByVal arg As Object)
            ' GetCleansAuditCompletedEvent is the backing field Visual Basic creates for the
            ' GetCleansAuditCompleted event. When nobody has subscribed it is Nothing, and the
            ' reply is dropped without building an args object.
            If (Not (Me.GetCleansAuditCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes the base InvokeCompletedEventArgs as the untyped
                ' callback argument, so this cast matches what the base class supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw Results array, any Error, the Cancelled flag and the caller's
                ' UserState into the typed args. A failed or cancelled call still raises the
                ' event, so handlers must check Error and Cancelled before reading a result.
                RaiseEvent GetCleansAuditCompleted(Me, New GetCleansAuditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWOAudit", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWOAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal WOID As Integer) As System.Data.DataSet
            ' Same 12-slot layout as the cleans audit up to GetDeletions at index 10, with WOID in
            ' the last slot (index 11) instead of CleanID and BookingID. Reordering the array
            ' would send values to the wrong parameters without any error.
            Dim results() As Object = Me.Invoke("GetWOAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, WOID})
            ' Returns the DataSet from the first reply element, or Nothing when the service sends
            ' no result.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetWOAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal WOID As Integer)
            ' State-less form of the call. Its completion carries a Nothing UserState.
            Me.GetWOAuditAsync(Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, WOID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetWOAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal WOID As Integer, ByVal userState As Object)
            ' Creates the work-order callback once per proxy instance and reuses it on every later
            ' call.
            If (Me.GetWOAuditOperationCompleted Is Nothing) Then
                Me.GetWOAuditOperationCompleted = AddressOf Me.OnGetWOAuditOperationCompleted
            End If
            ' Starts the request without blocking. The outcome arrives only through
            ' GetWOAuditCompleted, and a caller that never subscribes never sees the result or any
            ' error.
            Me.InvokeAsync("GetWOAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, WOID}, Me.GetWOAuditOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWOAuditOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to GetWOAuditCompleted.
            If (Not (Me.GetWOAuditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply through unchanged, including Error and Cancelled, so handlers
                ' must test these before using the result.
                RaiseEvent GetWOAuditCompleted(Me, New GetWOAuditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerAccountAudit", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerAccountAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal OA_ID As Integer) As System.Data.DataSet
            ' Same 12-value layout as the work-order audit, with OA_ID in the final slot at index
            ' 11. The array order must match the parameter order of this method.
            Dim results() As Object = Me.Invoke("GetOwnerAccountAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, OA_ID})
            ' A missing result element yields Nothing, not an empty DataSet, so callers should
            ' test for Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOwnerAccountAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal OA_ID As Integer)
            ' Forwards with a Nothing userState to the full overload.
            Me.GetOwnerAccountAuditAsync(Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, OA_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOwnerAccountAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal PropertyID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal GetInserts As Boolean, ByVal GetUpdates As Boolean, ByVal GetDeletions As Boolean, ByVal OA_ID As Integer, ByVal userState As Object)
            ' Lazily creates the owner-account callback on the first async call.
            If (Me.GetOwnerAccountAuditOperationCompleted Is Nothing) Then
                Me.GetOwnerAccountAuditOperationCompleted = AddressOf Me.OnGetOwnerAccountAuditOperationCompleted
            End If
            ' Any exception from the request is reported through the Error property of the event
            ' args rather than thrown here.
            Me.InvokeAsync("GetOwnerAccountAudit", New Object() {Username, Password, MCUserID, StaffID, PropertyID, StartDate, EndDate, TopResults, GetInserts, GetUpdates, GetDeletions, OA_ID}, Me.GetOwnerAccountAuditOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerAccountAuditOperationCompleted(ByVal arg As Object)
            ' Raises nothing when GetOwnerAccountAuditCompleted has no subscribers.
            If (Not (Me.GetOwnerAccountAuditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base completion data into owner-account args so handlers get a typed
                ' result.
                RaiseEvent GetOwnerAccountAuditCompleted(Me, New GetOwnerAccountAuditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetLogonAudit", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLogonAudit(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer) As System.Data.DataSet
            ' Unlike the other audits there is no PropertyID and no insert, update or delete
            ' flags: seven values, with StartDate at index 4 and TopResults at index 6.
            Dim results() As Object = Me.Invoke("GetLogonAudit", New Object() {Username, Password, MCUserID, StaffID, StartDate, EndDate, TopResults})
            ' Casts the first reply element to DataSet; the cast throws if the service returns a
            ' different type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLogonAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer)
            ' Uses a Nothing userState, so the logon completion cannot be matched to a specific
            ' request.
            Me.GetLogonAuditAsync(Username, Password, MCUserID, StaffID, StartDate, EndDate, TopResults, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLogonAuditAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StaffID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal TopResults As Integer, ByVal userState As Object)
            ' Builds the logon-audit callback only once per proxy.
            If (Me.GetLogonAuditOperationCompleted Is Nothing) Then
                Me.GetLogonAuditOperationCompleted = AddressOf Me.OnGetLogonAuditOperationCompleted
            End If
            ' The argument array must keep the same seven-slot order as the blocking
            ' GetLogonAudit.
            Me.InvokeAsync("GetLogonAudit", New Object() {Username, Password, MCUserID, StaffID, StartDate, EndDate, TopResults}, Me.GetLogonAuditOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLogonAuditOperationCompleted(ByVal arg As Object)
            ' Checks the logon event's backing field so no args object is built when nobody
            ' listens.
            If (Not (Me.GetLogonAuditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetLogonAuditCompleted with the reply, error, cancel flag and user state
                ' copied over.
                RaiseEvent GetLogonAuditCompleted(Me, New GetLogonAuditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCCFormSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCCFormSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Only credentials and MCUserID are sent, in that order, as three positional values.
            Dim results() As Object = Me.Invoke("GetCCFormSettings", New Object() {Username, Password, MCUserID})
            ' Returns the settings DataSet from the first reply element, or Nothing if the service
            ' sends none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCCFormSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Shorthand for the userState overload with Nothing as the state.
            Me.GetCCFormSettingsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCCFormSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' Creates the settings callback on first use and keeps it for later calls.
            If (Me.GetCCFormSettingsOperationCompleted Is Nothing) Then
                Me.GetCCFormSettingsOperationCompleted = AddressOf Me.OnGetCCFormSettingsOperationCompleted
            End If
            ' Non-blocking form of GetCCFormSettings. The result arrives only through
            ' GetCCFormSettingsCompleted.
            Me.InvokeAsync("GetCCFormSettings", New Object() {Username, Password, MCUserID}, Me.GetCCFormSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCCFormSettingsOperationCompleted(ByVal arg As Object)
            ' Does nothing when GetCCFormSettingsCompleted has no handlers.
            If (Not (Me.GetCCFormSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the settings reply in typed args together with any error or
                ' cancellation.
                RaiseEvent GetCCFormSettingsCompleted(Me, New GetCCFormSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCCFormSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCCFormSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As System.Data.DataSet) As String
            ' The DataSet is serialized into the request as XML along with its schema. Passing
            ' Nothing sends an empty element, and how the service treats that depends on the
            ' server.
            Dim results() As Object = Me.Invoke("SaveCCFormSettings", New Object() {Username, Password, MCUserID, DS})
            ' The service answers with a string, not a DataSet. Element 0 is cast to String and is
            ' Nothing when the response element is empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveCCFormSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As System.Data.DataSet)
            ' Forwards DS with a Nothing userState.
            Me.SaveCCFormSettingsAsync(Username, Password, MCUserID, DS, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveCCFormSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As System.Data.DataSet, ByVal userState As Object)
            ' Creates the bulk-save callback lazily, separate from the single-setting save
            ' callback below.
            If (Me.SaveCCFormSettingsOperationCompleted Is Nothing) Then
                Me.SaveCCFormSettingsOperationCompleted = AddressOf Me.OnSaveCCFormSettingsOperationCompleted
            End If
            ' Sends the same four values, in the same order, as the blocking SaveCCFormSettings.
            Me.InvokeAsync("SaveCCFormSettings", New Object() {Username, Password, MCUserID, DS}, Me.SaveCCFormSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCCFormSettingsOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before building completion args.
            If (Not (Me.SaveCCFormSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply reaches handlers through the typed args, with Error set instead
                ' when the call failed.
                RaiseEvent SaveCCFormSettingsCompleted(Me, New SaveCCFormSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCCFormSetting", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCCFormSetting(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TextAboveCCForm As String, ByVal TextBelowCCForm As String, ByVal CCScreenEnabled As Boolean, ByVal CCFormBehaviour As Integer) As String
            ' Sends individual field values instead of a DataSet: TextAboveCCForm at index 3,
            ' TextBelowCCForm at 4, CCScreenEnabled at 5 and CCFormBehaviour at 6. Swapping the
            ' two text values would store each in the other's place without any error.
            Dim results() As Object = Me.Invoke("SaveCCFormSetting", New Object() {Username, Password, MCUserID, TextAboveCCForm, TextBelowCCForm, CCScreenEnabled, CCFormBehaviour})
            ' Returns the service's string reply cast from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveCCFormSettingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TextAboveCCForm As String, ByVal TextBelowCCForm As String, ByVal CCScreenEnabled As Boolean, ByVal CCFormBehaviour As Integer)
            ' Uses Nothing as userState for the single-setting save.
            Me.SaveCCFormSettingAsync(Username, Password, MCUserID, TextAboveCCForm, TextBelowCCForm, CCScreenEnabled, CCFormBehaviour, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveCCFormSettingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal TextAboveCCForm As String, ByVal TextBelowCCForm As String, ByVal CCScreenEnabled As Boolean, ByVal CCFormBehaviour As Integer, ByVal userState As Object)
            ' This callback field belongs only to SaveCCFormSetting and is created on its first
            ' async call.
            If (Me.SaveCCFormSettingOperationCompleted Is Nothing) Then
                Me.SaveCCFormSettingOperationCompleted = AddressOf Me.OnSaveCCFormSettingOperationCompleted
            End If
            ' Passes the same seven positional values as the blocking form, followed by the
            ' callback and caller state.
            Me.InvokeAsync("SaveCCFormSetting", New Object() {Username, Password, MCUserID, TextAboveCCForm, TextBelowCCForm, CCScreenEnabled, CCFormBehaviour}, Me.SaveCCFormSettingOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCCFormSettingOperationCompleted(ByVal arg As Object)
            ' Skips raising when SaveCCFormSettingCompleted has no handlers.
            If (Not (Me.SaveCCFormSettingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SaveCCFormSettingCompleted carrying the string reply, any error and the
                ' caller's state.
                RaiseEvent SaveCCFormSettingCompleted(Me, New SaveCCFormSettingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCCEmailTemplates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCCEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Sends credentials and MCUserID only.
            Dim results() As Object = Me.Invoke("GetCCEmailTemplates", New Object() {Username, Password, MCUserID})
            ' Returns the templates DataSet, or Nothing when the service sends no result.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCCEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Forwards to the userState overload with Nothing.
            Me.GetCCEmailTemplatesAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCCEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' Creates the template-fetch callback once and reuses it.
            If (Me.GetCCEmailTemplatesOperationCompleted Is Nothing) Then
                Me.GetCCEmailTemplatesOperationCompleted = AddressOf Me.OnGetCCEmailTemplatesOperationCompleted
            End If
            ' The result is delivered only through GetCCEmailTemplatesCompleted.
            Me.InvokeAsync("GetCCEmailTemplates", New Object() {Username, Password, MCUserID}, Me.GetCCEmailTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCCEmailTemplatesOperationCompleted(ByVal arg As Object)
            ' Checks the Visual Basic event backing field so no work is done without subscribers.
            If (Not (Me.GetCCEmailTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds typed args from the base completion data for template handlers.
                RaiseEvent GetCCEmailTemplatesCompleted(Me, New GetCCEmailTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveCCEmailTemplates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCCEmailTemplates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As System.Data.DataSet) As String
            ' Sends the templates DataSet as XML, following the same four-slot layout as
            ' SaveCCFormSettings.
            Dim results() As Object = Me.Invoke("SaveCCEmailTemplates", New Object() {Username, Password, MCUserID, DS})
            ' Returns the string reply from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveCCEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As System.Data.DataSet)
            ' Sends the templates with a Nothing userState.
            Me.SaveCCEmailTemplatesAsync(Username, Password, MCUserID, DS, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveCCEmailTemplatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal DS As System.Data.DataSet, ByVal userState As Object)
            ' Creates the template-save callback on the first async call.
            If (Me.SaveCCEmailTemplatesOperationCompleted Is Nothing) Then
                Me.SaveCCEmailTemplatesOperationCompleted = AddressOf Me.OnSaveCCEmailTemplatesOperationCompleted
            End If
            ' InvokeAsync reports errors through the Completed event instead of throwing here.
            Me.InvokeAsync("SaveCCEmailTemplates", New Object() {Username, Password, MCUserID, DS}, Me.SaveCCEmailTemplatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCCEmailTemplatesOperationCompleted(ByVal arg As Object)
            ' Returns without raising when no handler is attached.
            If (Not (Me.SaveCCEmailTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the save reply, error, cancel flag and state on to
                ' SaveCCEmailTemplatesCompleted handlers.
                RaiseEvent SaveCCEmailTemplatesCompleted(Me, New SaveCCEmailTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyNameFromPropertyID", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyNameFromPropertyID(ByVal PropertyID As Integer, ByVal UserID As Integer) As String
            ' Unlike every other call here, no Username or Password is sent, only two integers:
            ' PropertyID at index 0 and UserID at index 1. Swapping them would look up the wrong
            ' record without any error.
            Dim results() As Object = Me.Invoke("GetPropertyNameFromPropertyID", New Object() {PropertyID, UserID})
            ' Returns the name string, or Nothing when the response element is empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertyNameFromPropertyIDAsync(ByVal PropertyID As Integer, ByVal UserID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetPropertyNameFromPropertyIDAsync(PropertyID, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertyNameFromPropertyIDAsync(ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal userState As Object)
            ' Lazily binds the property-name callback.
            If (Me.GetPropertyNameFromPropertyIDOperationCompleted Is Nothing) Then
                Me.GetPropertyNameFromPropertyIDOperationCompleted = AddressOf Me.OnGetPropertyNameFromPropertyIDOperationCompleted
            End If
            ' Sends the same two integers, in order, as the blocking lookup.
            Me.InvokeAsync("GetPropertyNameFromPropertyID", New Object() {PropertyID, UserID}, Me.GetPropertyNameFromPropertyIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertyNameFromPropertyIDOperationCompleted(ByVal arg As Object)
            ' Does nothing when GetPropertyNameFromPropertyIDCompleted has no subscribers.
            If (Not (Me.GetPropertyNameFromPropertyIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply for property-name handlers, who must check Error before using
                ' the name.
                RaiseEvent GetPropertyNameFromPropertyIDCompleted(Me, New GetPropertyNameFromPropertyIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebSEO", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebSEO(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Sends credentials and MCUserID as three positional values.
            Dim results() As Object = Me.Invoke("GetWebSEO", New Object() {Username, Password, MCUserID})
            ' Returns the SEO DataSet from the first reply element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetWebSEOAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            ' Uses a Nothing userState for the SEO fetch.
            Me.GetWebSEOAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetWebSEOAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' Creates the SEO-fetch callback once per proxy.
            If (Me.GetWebSEOOperationCompleted Is Nothing) Then
                Me.GetWebSEOOperationCompleted = AddressOf Me.OnGetWebSEOOperationCompleted
            End If
            ' The reply arrives only through GetWebSEOCompleted.
            Me.InvokeAsync("GetWebSEO", New Object() {Username, Password, MCUserID}, Me.GetWebSEOOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWebSEOOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.GetWebSEOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the base completion values into typed SEO args and raises the event.
                RaiseEvent GetWebSEOCompleted(Me, New GetWebSEOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebSEO", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebSEO(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The lower-case ds parameter is sent as the fourth positional value, serialized as
            ' XML.
            Dim results() As Object = Me.Invoke("SaveWebSEO", New Object() {Username, Password, MCUserID, ds})
            ' Returns the service's string reply cast from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveWebSEOAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards ds with a Nothing userState to the full overload.
            Me.SaveWebSEOAsync(Username, Password, MCUserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveWebSEOAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Binds OnSaveWebSEOOperationCompleted on first use and keeps it for later calls.
            If (Me.SaveWebSEOOperationCompleted Is Nothing) Then
                Me.SaveWebSEOOperationCompleted = AddressOf Me.OnSaveWebSEOOperationCompleted
            End If
            ' Starts the save without blocking and hands the caller's state through to the
            ' completion.
            Me.InvokeAsync("SaveWebSEO", New Object() {Username, Password, MCUserID, ds}, Me.SaveWebSEOOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
