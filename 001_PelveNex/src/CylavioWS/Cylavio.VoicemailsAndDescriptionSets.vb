' Calls remote SOAP operations for voicemails, booking reports, supplier bookings, agent settings
' and property description sets. Each operation is a thin wrapper over the SoapHttpClientProtocol
' base class. Every operation has a blocking function that passes its arguments to Invoke in
' parameter order and casts the first returned element. Most operations also have a pair of Async
' subs that queue the same call through InvokeAsync. On that path each operation keeps its own
' callback delegate field, created on first use and then reused, which turns the base class's
' InvokeCompletedEventArgs into an operation-specific event. Each call carries a username and
' password as ordinary message parameters.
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
        ''' The attribute makes the request a document/literal message. Its body is one wrapper
        ''' element named after the operation, holding one child element per parameter in the given
        ''' namespace. The first string is sent as the SOAPAction header, which the server uses to
        ''' choose the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MarkVoicemailAsListened", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MarkVoicemailAsListened(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VoicemailID As Integer) As String
            ' Invoke finds the operation's metadata by the name string passed here, not by the
            ' calling method, so the string must match the function name. The array must list the
            ' arguments in the same order as the parameters, because they are matched by position.
            ' A SOAP fault from the server is thrown from here as a SoapException.
            Dim results() As Object = Me.Invoke("MarkVoicemailAsListened", New Object() {Username, Password, MCUserID, VoicemailID})
            ' Element 0 holds the operation's return value. If the response carries no value, the
            ' cast yields Nothing, so callers should check for Nothing before using the text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without user state. The result arrives only through the
        ''' MarkVoicemailAsListenedCompleted event, never as a return value.
        ''' </summary>
        Public Overloads Sub MarkVoicemailAsListenedAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VoicemailID As Integer)
            ' Forwarding Nothing as userState means a completion handler cannot tell this call
            ' apart from another pending call of the same operation.
            Me.MarkVoicemailAsListenedAsync(Username, Password, MCUserID, VoicemailID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request and returns at once. userState is handed back untouched in the
        ''' completion arguments and is also the key the base class's CancelAsync uses, so give each
        ''' concurrent call its own object.
        ''' </summary>
        Public Overloads Sub MarkVoicemailAsListenedAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VoicemailID As Integer, ByVal userState As Object)
            ' The callback delegate is built only once per proxy instance and kept in a field, so
            ' repeated async calls reuse it rather than allocating a new one.
            If (Me.MarkVoicemailAsListenedOperationCompleted Is Nothing) Then
                Me.MarkVoicemailAsListenedOperationCompleted = AddressOf Me.OnMarkVoicemailAsListenedOperationCompleted
            End If
            ' InvokeAsync sends the same argument array as the blocking call. It later posts the
            ' callback to the synchronization context current at this point, so a UI thread that
            ' started the call also receives the event.
            Me.InvokeAsync("MarkVoicemailAsListened", New Object() {Username, Password, MCUserID, VoicemailID}, Me.MarkVoicemailAsListenedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion object arrives typed as Object because the callback signature is fixed.
        ''' The cast below relies on InvokeAsync passing InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnMarkVoicemailAsListenedOperationCompleted(ByVal arg As Object)
            ' MarkVoicemailAsListenedCompletedEvent is the hidden delegate field VB creates for
            ' the event. When no handler is attached, the result and any error or cancellation are
            ' dropped without notice.
            If (Not (Me.MarkVoicemailAsListenedCompletedEvent) Is Nothing) Then
                ' The four values are passed through unchanged, so a server fault shows up as
                ' Error on the event arguments rather than as an exception thrown here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MarkVoicemailAsListenedCompleted(Me, New MarkVoicemailAsListenedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same message shape as above, but the last parameter is a DataSet. The XML serializer
        ''' writes it together with its schema so the server can rebuild the tables.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveVoicemail", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveVoicemail(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsVoicemail As System.Data.DataSet) As String
            ' The DataSet reference itself goes into the array, not a copy, and its contents are
            ' written when the request is serialized.
            Dim results() As Object = Me.Invoke("SaveVoicemail", New Object() {Username, Password, MCUserID, dsVoicemail})
            ' The string reply is returned as received; its content is decided by the server and
            ' not checked here.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveVoicemailAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsVoicemail As System.Data.DataSet)
            Me.SaveVoicemailAsync(Username, Password, MCUserID, dsVoicemail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Because the array holds the caller's DataSet rather than a copy, changing dsVoicemail
        ''' before the request is written may alter what is sent. Leave it alone until
        ''' SaveVoicemailCompleted fires.
        ''' </summary>
        Public Overloads Sub SaveVoicemailAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsVoicemail As System.Data.DataSet, ByVal userState As Object)
            ' Same one-time delegate creation as the other operations. The field belongs to this
            ' operation alone, so callbacks of different operations never mix.
            If (Me.SaveVoicemailOperationCompleted Is Nothing) Then
                Me.SaveVoicemailOperationCompleted = AddressOf Me.OnSaveVoicemailOperationCompleted
            End If
            Me.InvokeAsync("SaveVoicemail", New Object() {Username, Password, MCUserID, dsVoicemail}, Me.SaveVoicemailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveVoicemailOperationCompleted(ByVal arg As Object)
            ' The event field is read only when the call completes, so a handler attached after
            ' the call started still receives this result.
            If (Not (Me.SaveVoicemailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveVoicemailCompleted(Me, New SaveVoicemailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteVoicemail takes the same four argument types as MarkVoicemailAsListened. Calling
        ''' the wrong one compiles silently, and only the SOAPAction and wrapper element tell the
        ''' server which to run.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteVoicemail", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVoicemail(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VoicemailID As Integer) As String
            ' VoicemailID is an Integer and cannot be Nothing. An unset variable passes 0, which
            ' is sent to the server as a real ID.
            Dim results() As Object = Me.Invoke("DeleteVoicemail", New Object() {Username, Password, MCUserID, VoicemailID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteVoicemailAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VoicemailID As Integer)
            Me.DeleteVoicemailAsync(Username, Password, MCUserID, VoicemailID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The call does not block. A delete can only be treated as done once
        ''' DeleteVoicemailCompleted reports no Error and Cancelled is False.
        ''' </summary>
        Public Overloads Sub DeleteVoicemailAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VoicemailID As Integer, ByVal userState As Object)
            If (Me.DeleteVoicemailOperationCompleted Is Nothing) Then
                Me.DeleteVoicemailOperationCompleted = AddressOf Me.OnDeleteVoicemailOperationCompleted
            End If
            ' Argument order here must match the blocking DeleteVoicemail call, since both go
            ' through the same operation metadata.
            Me.InvokeAsync("DeleteVoicemail", New Object() {Username, Password, MCUserID, VoicemailID}, Me.DeleteVoicemailOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteVoicemailOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, a failed asynchronous delete leaves no trace anywhere
            ' in this class.
            If (Not (Me.DeleteVoicemailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteVoicemailCompleted(Me, New DeleteVoicemailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The fourth argument is the agent's user ID, placed after MCUserID. Both are Integers, so
        ''' swapping them compiles and sends the wrong pairing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AutoAllocatePropertiesToAgent", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutoAllocatePropertiesToAgent(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer) As String
            ' The two IDs go into the array in parameter order; the server receives them as
            ' separate named elements, not as a pair.
            Dim results() As Object = Me.Invoke("AutoAllocatePropertiesToAgent", New Object() {Username, Password, MCUserID, AgentUserID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AutoAllocatePropertiesToAgentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer)
            Me.AutoAllocatePropertiesToAgentAsync(Username, Password, MCUserID, AgentUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other Async overloads, this returns before any network work completes.
        ''' Exceptions from sending show up later as Error on the event.
        ''' </summary>
        Public Overloads Sub AutoAllocatePropertiesToAgentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal userState As Object)
            If (Me.AutoAllocatePropertiesToAgentOperationCompleted Is Nothing) Then
                Me.AutoAllocatePropertiesToAgentOperationCompleted = AddressOf Me.OnAutoAllocatePropertiesToAgentOperationCompleted
            End If
            Me.InvokeAsync("AutoAllocatePropertiesToAgent", New Object() {Username, Password, MCUserID, AgentUserID}, Me.AutoAllocatePropertiesToAgentOperationCompleted, userState)
        End Sub
        
        Private Sub OnAutoAllocatePropertiesToAgentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AutoAllocatePropertiesToAgentCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException if the callback receives anything else. It
                ' runs on the completion context, outside any try block around the original call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AutoAllocatePropertiesToAgentCompleted(Me, New AutoAllocatePropertiesToAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DateBooked is sent as an xsd:boolean element and StartDate and EndDate as xsd:dateTime.
        ''' How the flag and the range bounds are applied is up to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetReportBookingsMadeByAgent", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportBookingsMadeByAgent(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' Date values keep their Kind when serialized. A Local date is written with the
            ' machine's UTC offset and an Unspecified one without any, so the same clock time can
            ' mean different moments to the server.
            Dim results() As Object = Me.Invoke("GetReportBookingsMadeByAgent", New Object() {Username, Password, MCUserID, AgentUserID, DateBooked, StartDate, EndDate})
            ' The reply is deserialized into a new DataSet on each call. The cast returns Nothing
            ' if the response holds no data set.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReportBookingsMadeByAgentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date)
            Me.GetReportBookingsMadeByAgentAsync(Username, Password, MCUserID, AgentUserID, DateBooked, StartDate, EndDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The seven arguments must appear in the same order here as in the blocking call. Keep
        ''' both arrays in step when a parameter is added.
        ''' </summary>
        Public Overloads Sub GetReportBookingsMadeByAgentAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal AgentUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            If (Me.GetReportBookingsMadeByAgentOperationCompleted Is Nothing) Then
                Me.GetReportBookingsMadeByAgentOperationCompleted = AddressOf Me.OnGetReportBookingsMadeByAgentOperationCompleted
            End If
            Me.InvokeAsync("GetReportBookingsMadeByAgent", New Object() {Username, Password, MCUserID, AgentUserID, DateBooked, StartDate, EndDate}, Me.GetReportBookingsMadeByAgentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReportBookingsMadeByAgentOperationCompleted(ByVal arg As Object)
            ' The report DataSet reaches the handler only through the typed event arguments. It is
            ' never stored on the proxy, so each result must be taken from its own event.
            If (Not (Me.GetReportBookingsMadeByAgentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReportBookingsMadeByAgentCompleted(Me, New GetReportBookingsMadeByAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the agent report, LoggedOnUserID comes before MCUserID here. The array below must
        ''' follow this parameter order, not the agent report's.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetReportBookingsMadeForSupplier", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportBookingsMadeForSupplier(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal MCUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' A StartDate later than EndDate is sent as given; nothing here swaps or validates the
            ' range.
            Dim results() As Object = Me.Invoke("GetReportBookingsMadeForSupplier", New Object() {Username, Password, LoggedOnUserID, MCUserID, DateBooked, StartDate, EndDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReportBookingsMadeForSupplierAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal MCUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date)
            Me.GetReportBookingsMadeForSupplierAsync(Username, Password, LoggedOnUserID, MCUserID, DateBooked, StartDate, EndDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels alongside the call, not inside the message, so it never reaches the
        ''' server.
        ''' </summary>
        Public Overloads Sub GetReportBookingsMadeForSupplierAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal MCUserID As Integer, ByVal DateBooked As Boolean, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            If (Me.GetReportBookingsMadeForSupplierOperationCompleted Is Nothing) Then
                Me.GetReportBookingsMadeForSupplierOperationCompleted = AddressOf Me.OnGetReportBookingsMadeForSupplierOperationCompleted
            End If
            ' The order LoggedOnUserID, MCUserID is repeated from the blocking call; changing one
            ' array without the other sends mismatched IDs.
            Me.InvokeAsync("GetReportBookingsMadeForSupplier", New Object() {Username, Password, LoggedOnUserID, MCUserID, DateBooked, StartDate, EndDate}, Me.GetReportBookingsMadeForSupplierOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReportBookingsMadeForSupplierOperationCompleted(ByVal arg As Object)
            ' Results, Error, Cancelled and UserState are forwarded as a set. A handler should
            ' read Error and Cancelled before touching the report.
            If (Not (Me.GetReportBookingsMadeForSupplierCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReportBookingsMadeForSupplierCompleted(Me, New GetReportBookingsMadeForSupplierCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This save and the next identify the account by UserID rather than MCUserID, and send a
        ''' whole DataSet named ds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBookingsMadeForSuppliers", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBookingsMadeForSuppliers(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet is sent together with its schema. Tables or columns the server does not
            ' expect are left for the server to reject or ignore.
            Dim results() As Object = Me.Invoke("SaveBookingsMadeForSuppliers", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveBookingsMadeForSuppliersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveBookingsMadeForSuppliersAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        ''' <summary>
        ''' The shared delegate field is checked and set without a lock. Concurrent first calls from
        ''' different threads may each create a delegate, and both point to the same handler.
        ''' </summary>
        Public Overloads Sub SaveBookingsMadeForSuppliersAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveBookingsMadeForSuppliersOperationCompleted Is Nothing) Then
                Me.SaveBookingsMadeForSuppliersOperationCompleted = AddressOf Me.OnSaveBookingsMadeForSuppliersOperationCompleted
            End If
            Me.InvokeAsync("SaveBookingsMadeForSuppliers", New Object() {Username, Password, UserID, ds}, Me.SaveBookingsMadeForSuppliersOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBookingsMadeForSuppliersOperationCompleted(ByVal arg As Object)
            ' Any handler attached to SaveBookingsMadeForSuppliersCompleted runs once per finished
            ' call, in the order the calls finish, not the order they started.
            If (Not (Me.SaveBookingsMadeForSuppliersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBookingsMadeForSuppliersCompleted(Me, New SaveBookingsMadeForSuppliersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape as SaveBookingsMadeForSuppliers; only the SOAPAction and element
        ''' names differ between the two operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveSupersiteAgentSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSupersiteAgentSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' The returned string is whatever the server writes for this operation; no parsing or
            ' status check happens in the proxy.
            Dim results() As Object = Me.Invoke("SaveSupersiteAgentSettings", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveSupersiteAgentSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            Me.SaveSupersiteAgentSettingsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starting several saves with different userState objects lets them run side by side. Each
        ''' completion carries back its own state.
        ''' </summary>
        Public Overloads Sub SaveSupersiteAgentSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveSupersiteAgentSettingsOperationCompleted Is Nothing) Then
                Me.SaveSupersiteAgentSettingsOperationCompleted = AddressOf Me.OnSaveSupersiteAgentSettingsOperationCompleted
            End If
            Me.InvokeAsync("SaveSupersiteAgentSettings", New Object() {Username, Password, UserID, ds}, Me.SaveSupersiteAgentSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveSupersiteAgentSettingsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached, so fire-and-forget saves give no
            ' feedback on failure.
            If (Not (Me.SaveSupersiteAgentSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveSupersiteAgentSettingsCompleted(Me, New SaveSupersiteAgentSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the description set's text as a plain string, read from the first response
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPlainTextDescription", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPlainTextDescription(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer) As String
            ' DescriptionSetID is sent as is; a value of 0 is not caught before the request is
            ' made.
            Dim results() As Object = Me.Invoke("GetPlainTextDescription", New Object() {Username, Password, UserID, DescriptionSetID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPlainTextDescriptionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer)
            Me.GetPlainTextDescriptionAsync(Username, Password, UserID, DescriptionSetID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing a userState lets a caller match each returned description to the
        ''' DescriptionSetID it asked for.
        ''' </summary>
        Public Overloads Sub GetPlainTextDescriptionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer, ByVal userState As Object)
            If (Me.GetPlainTextDescriptionOperationCompleted Is Nothing) Then
                Me.GetPlainTextDescriptionOperationCompleted = AddressOf Me.OnGetPlainTextDescriptionOperationCompleted
            End If
            Me.InvokeAsync("GetPlainTextDescription", New Object() {Username, Password, UserID, DescriptionSetID}, Me.GetPlainTextDescriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPlainTextDescriptionOperationCompleted(ByVal arg As Object)
            ' The description text reaches the handler through the event arguments' results, not
            ' through a return value.
            If (Not (Me.GetPlainTextDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPlainTextDescriptionCompleted(Me, New GetPlainTextDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PlainTextDescription is written as element text. Characters such as &lt; and &amp; are
        ''' escaped by the serializer, and control characters not allowed in XML make serialization
        ''' throw.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SavePlainTextDescription", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePlainTextDescription(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer, ByVal PlainTextDescription As String) As String
            ' The description string is the fifth array element, matching its place after
            ' DescriptionSetID in the parameter list.
            Dim results() As Object = Me.Invoke("SavePlainTextDescription", New Object() {Username, Password, UserID, DescriptionSetID, PlainTextDescription})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SavePlainTextDescriptionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer, ByVal PlainTextDescription As String)
            Me.SavePlainTextDescriptionAsync(Username, Password, UserID, DescriptionSetID, PlainTextDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' Large description texts travel in the message body, so the proxy's Timeout applies to
        ''' sending them as well.
        ''' </summary>
        Public Overloads Sub SavePlainTextDescriptionAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer, ByVal PlainTextDescription As String, ByVal userState As Object)
            If (Me.SavePlainTextDescriptionOperationCompleted Is Nothing) Then
                Me.SavePlainTextDescriptionOperationCompleted = AddressOf Me.OnSavePlainTextDescriptionOperationCompleted
            End If
            Me.InvokeAsync("SavePlainTextDescription", New Object() {Username, Password, UserID, DescriptionSetID, PlainTextDescription}, Me.SavePlainTextDescriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePlainTextDescriptionOperationCompleted(ByVal arg As Object)
            ' A handler must check Error, because a rejected save still completes and raises this
            ' event.
            If (Not (Me.SavePlainTextDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SavePlainTextDescriptionCompleted(Me, New SavePlainTextDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sixteen arguments, mostly strings, are sent by position, with B1 to B5 in a fixed run
        ''' after BulletTitle. Any added or reordered parameter must be mirrored in this array, in
        ''' the async overload's array, and in the signatures.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddNewDescriptionSet", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewDescriptionSet(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean) As ReturnResult
            ' Boolean flags DefaultSet and ShowContactForm are sent as xsd:boolean elements
            ' interleaved with the strings, in the positions listed here.
            Dim results() As Object = Me.Invoke("AddNewDescriptionSet", New Object() {Username, Password, UserID, PropertyID, SetName, DefaultSet, BulletTitle, B1, B2, B3, B4, B5, PageTitle, MetaDescription, MetaKeywords, ShowContactForm})
            ' Unlike most operations here, the reply is a ReturnResult object deserialized from
            ' the response body. The cast gives Nothing if the server sends none.
            Return CType(results(0),ReturnResult)
        End Function
        
        Public Overloads Sub AddNewDescriptionSetAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean)
            Me.AddNewDescriptionSetAsync(Username, Password, UserID, PropertyID, SetName, DefaultSet, BulletTitle, B1, B2, B3, B4, B5, PageTitle, MetaDescription, MetaKeywords, ShowContactForm, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form mirrors the sixteen-argument list plus userState. Its array must keep
        ''' exactly the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub AddNewDescriptionSetAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean, ByVal userState As Object)
            If (Me.AddNewDescriptionSetOperationCompleted Is Nothing) Then
                Me.AddNewDescriptionSetOperationCompleted = AddressOf Me.OnAddNewDescriptionSetOperationCompleted
            End If
            Me.InvokeAsync("AddNewDescriptionSet", New Object() {Username, Password, UserID, PropertyID, SetName, DefaultSet, BulletTitle, B1, B2, B3, B4, B5, PageTitle, MetaDescription, MetaKeywords, ShowContactForm}, Me.AddNewDescriptionSetOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewDescriptionSetOperationCompleted(ByVal arg As Object)
            ' The ReturnResult reaches the handler through the typed event arguments built below.
            If (Not (Me.AddNewDescriptionSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewDescriptionSetCompleted(Me, New AddNewDescriptionSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes nineteen arguments. Compared with AddNewDescriptionSet, it adds DescriptionSetID
        ''' after PropertyID, SearchGridOverview between B5 and PageTitle, and Headline at the end.
        ''' It returns a String rather than a ReturnResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UpdateDescriptionSet", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDescriptionSet(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal SearchGridOverview As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean, ByVal Headline As String) As String
            ' This call blocks the calling thread until the server answers or the proxy's Timeout
            ' elapses, at which point a WebException is thrown.
            Dim results() As Object = Me.Invoke("UpdateDescriptionSet", New Object() {Username, Password, UserID, PropertyID, DescriptionSetID, SetName, DefaultSet, BulletTitle, B1, B2, B3, B4, B5, SearchGridOverview, PageTitle, MetaDescription, MetaKeywords, ShowContactForm, Headline})
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
