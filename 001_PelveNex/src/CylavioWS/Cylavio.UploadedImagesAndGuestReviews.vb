' Wraps a remote SOAP web service so callers can manage website locations, uploaded images, guest
' reviews and reports through ordinary method calls. Each operation has a blocking function that
' passes its arguments to the base class Invoke and casts the first returned value. Most
' operations also have asynchronous overloads that start InvokeAsync and later raise a matching
' Completed event through a private handler. Those handlers read per-operation callback fields
' that are filled lazily on first use and then reused. Every shown call packs its arguments in
' parameter order, because the wrapped document-literal binding maps them by position onto the
' request element.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub AddWebsiteLocationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LocationName As String, ByVal CountryID As Integer, ByVal StateID As Integer, ByVal CityID As Integer, ByVal CommunityID As Integer, ByVal userState As Object)
            ' The callback field starts empty and is filled on the first asynchronous
            ' AddWebsiteLocation call. Every later call reuses it, so each instance keeps one
            ' delegate per operation and the handler is never re-wired.
            If (Me.AddWebsiteLocationOperationCompleted Is Nothing) Then
                ' AddressOf builds a SendOrPostCallback that points at the private handler below.
                ' The base class calls it once the response, fault or cancellation is known.
                Me.AddWebsiteLocationOperationCompleted = AddressOf Me.OnAddWebsiteLocationOperationCompleted
            End If
            ' The object array must list values in the order the service expects them. Swapping
            ' StateID and CityID, for example, would send each number under the wrong element, and
            ' nothing here would raise an error. userState comes back untouched in the event args,
            ' so overlapping requests can be told apart. The base class rejects a non-null
            ' userState that is already in use by a pending call.
            Me.InvokeAsync("AddWebsiteLocation", New Object() {Username, Password, UserID, LocationName, CountryID, StateID, CityID, CommunityID}, Me.AddWebsiteLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class completion data boxed as Object, because SendOrPostCallback
        ''' takes a single Object argument.
        ''' </summary>
        Private Sub OnAddWebsiteLocationOperationCompleted(ByVal arg As Object)
            ' AddWebsiteLocationCompletedEvent is the hidden backing field Visual Basic creates
            ' for the event. With no subscribers it is Nothing, and the finished call is dropped
            ' without notice, including any error it carried.
            If (Not (Me.AddWebsiteLocationCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast
                ' matches. Calling the handler with any other object would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from the asynchronous call are not thrown. A SOAP fault or network
                ' exception arrives in Error, Cancelled marks an aborted call, and Results holds
                ' the decoded return values. All four are forwarded unchanged to the typed event
                ' args.
                RaiseEvent AddWebsiteLocationCompleted(Me, New AddWebsiteLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebsiteLocations", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebsiteLocations(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Invoke blocks the calling thread until the reply arrives. It throws on a SOAP fault
            ' or transport error, so failures here surface as exceptions rather than through an
            ' event. The DataSet is written into the request as XML together with its schema, so
            ' the service receives table structure as well as rows.
            Dim results() As Object = Me.Invoke("SaveWebsiteLocations", New Object() {Username, Password, UserID, ds})
            ' The service's single return value sits at index 0 of results. CType throws
            ' InvalidCastException if that element decodes to something other than a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveWebsiteLocationsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' This overload passes Nothing as userState, which the base class accepts any number
            ' of times. The drawback is that the Completed handler cannot tell overlapping
            ' SaveWebsiteLocations calls apart.
            Me.SaveWebsiteLocationsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveWebsiteLocationsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Uses the same lazy set-up as the other operations: the delegate is created once,
            ' then shared by every asynchronous SaveWebsiteLocations request on this instance.
            If (Me.SaveWebsiteLocationsOperationCompleted Is Nothing) Then
                Me.SaveWebsiteLocationsOperationCompleted = AddressOf Me.OnSaveWebsiteLocationsOperationCompleted
            End If
            ' The result of this call is only visible through SaveWebsiteLocationsCompleted. The
            ' method itself returns before the request finishes.
            Me.InvokeAsync("SaveWebsiteLocations", New Object() {Username, Password, UserID, ds}, Me.SaveWebsiteLocationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous SaveWebsiteLocations call ends in success, fault or
        ''' cancellation. The base class posts it through the synchronization context captured when
        ''' InvokeAsync started, so in a Windows Forms or WPF app it runs on the UI thread.
        ''' </summary>
        Private Sub OnSaveWebsiteLocationsOperationCompleted(ByVal arg As Object)
            ' Testing the backing field first avoids building event args when nobody listens.
            If (Not (Me.SaveWebsiteLocationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass across unchanged. Subscribers
                ' should check Error and Cancelled before using the returned string.
                RaiseEvent SaveWebsiteLocationsCompleted(Me, New SaveWebsiteLocationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebsiteLocation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebsiteLocation(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal LocationName As String, ByVal LocationDescription As String, ByVal LocationSummary As String) As String
            ' Seven values go out in parameter order. RowID is sent as a plain integer with no
            ' check here, so zero or an unknown value reaches the service as is.
            Dim results() As Object = Me.Invoke("SaveWebsiteLocation", New Object() {Username, Password, UserID, RowID, LocationName, LocationDescription, LocationSummary})
            ' The reply string is returned without interpretation, so any status text it carries
            ' is for the caller to examine.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveWebsiteLocationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal LocationName As String, ByVal LocationDescription As String, ByVal LocationSummary As String)
            ' Forwards to the full overload with Nothing as userState.
            Me.SaveWebsiteLocationAsync(Username, Password, UserID, RowID, LocationName, LocationDescription, LocationSummary, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveWebsiteLocationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal LocationName As String, ByVal LocationDescription As String, ByVal LocationSummary As String, ByVal userState As Object)
            ' The delegate is created lazily once per instance and reused by later calls.
            If (Me.SaveWebsiteLocationOperationCompleted Is Nothing) Then
                Me.SaveWebsiteLocationOperationCompleted = AddressOf Me.OnSaveWebsiteLocationOperationCompleted
            End If
            ' Arguments are packed in the same seven-value order as the blocking call. A change to
            ' one list must be matched in the other, or the two paths would send different
            ' requests.
            Me.InvokeAsync("SaveWebsiteLocation", New Object() {Username, Password, UserID, RowID, LocationName, LocationDescription, LocationSummary}, Me.SaveWebsiteLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds typed completion args for SaveWebsiteLocation, but only when a subscriber exists.
        ''' </summary>
        Private Sub OnSaveWebsiteLocationOperationCompleted(ByVal arg As Object)
            ' When no subscriber exists, the result and any error are discarded.
            If (Not (Me.SaveWebsiteLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWebsiteLocationCompleted(Me, New SaveWebsiteLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteWebsiteLocation", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteWebsiteLocation(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
            ' Sends only RowID after the Username, Password and UserID values. A fault throws here
            ' instead of producing a return string.
            Dim results() As Object = Me.Invoke("DeleteWebsiteLocation", New Object() {Username, Password, UserID, RowID})
            ' Index 0 holds the service's return value, cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteWebsiteLocationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer)
            ' Forwards with Nothing as userState, so this delete cannot be matched to its
            ' Completed event when several run at once.
            Me.DeleteWebsiteLocationAsync(Username, Password, UserID, RowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteWebsiteLocationAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            ' Follows the same lazy delegate set-up used by every asynchronous operation here.
            If (Me.DeleteWebsiteLocationOperationCompleted Is Nothing) Then
                Me.DeleteWebsiteLocationOperationCompleted = AddressOf Me.OnDeleteWebsiteLocationOperationCompleted
            End If
            ' Returns at once; success or failure is reported only through
            ' DeleteWebsiteLocationCompleted.
            Me.InvokeAsync("DeleteWebsiteLocation", New Object() {Username, Password, UserID, RowID}, Me.DeleteWebsiteLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion data for DeleteWebsiteLocation to its subscribers.
        ''' </summary>
        Private Sub OnDeleteWebsiteLocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteWebsiteLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteWebsiteLocationCompleted(Me, New DeleteWebsiteLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetLocationList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocationList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Sends three values and receives a DataSet. The blocking call throws on a fault, so
            ' the method never returns a partly filled result.
            Dim results() As Object = Me.Invoke("GetLocationList", New Object() {Username, Password, UserID})
            ' Index 0 is cast to DataSet. An empty reply element would give Nothing, which callers
            ' should allow for before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLocationListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards to the full overload with Nothing as userState.
            Me.GetLocationListAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLocationListAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Creates the callback on first use and keeps it for the lifetime of the instance.
            If (Me.GetLocationListOperationCompleted Is Nothing) Then
                Me.GetLocationListOperationCompleted = AddressOf Me.OnGetLocationListOperationCompleted
            End If
            ' The location list arrives later through GetLocationListCompletedEventArgs rather
            ' than as a return value.
            Me.InvokeAsync("GetLocationList", New Object() {Username, Password, UserID}, Me.GetLocationListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Only this handler turns the asynchronous GetLocationList outcome into a
        ''' subscriber-visible event.
        ''' </summary>
        Private Sub OnGetLocationListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocationListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocationListCompleted(Me, New GetLocationListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetUploadedImages", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUploadedImages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' PropertyID and BookingID are both sent as integers in that order. Nothing here
            ' checks either value, so the service alone decides what zero or an unmatched ID
            ' returns.
            Dim results() As Object = Me.Invoke("GetUploadedImages", New Object() {Username, Password, UserID, PropertyID, BookingID})
            ' Casts the first result to DataSet, so callers get the tables exactly as the service
            ' built them.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUploadedImagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Passes Nothing as userState on to the six-argument overload.
            Me.GetUploadedImagesAsync(Username, Password, UserID, PropertyID, BookingID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUploadedImagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            ' The delegate is stored in a field so repeated image requests reuse one callback.
            If (Me.GetUploadedImagesOperationCompleted Is Nothing) Then
                Me.GetUploadedImagesOperationCompleted = AddressOf Me.OnGetUploadedImagesOperationCompleted
            End If
            ' The argument order must match the blocking GetUploadedImages call, five values
            ' followed by no extras.
            Me.InvokeAsync("GetUploadedImages", New Object() {Username, Password, UserID, PropertyID, BookingID}, Me.GetUploadedImagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the captured synchronization context once the image request finishes.
        ''' </summary>
        Private Sub OnGetUploadedImagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUploadedImagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUploadedImagesCompleted(Me, New GetUploadedImagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteUploadedImage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteUploadedImage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ImageRowID As Integer) As String
            ' ImageRowID is the only value after the credential and UserID fields. A SOAP fault
            ' surfaces as an exception.
            Dim results() As Object = Me.Invoke("DeleteUploadedImage", New Object() {Username, Password, UserID, ImageRowID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteUploadedImageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ImageRowID As Integer)
            ' Forwards with Nothing as userState.
            Me.DeleteUploadedImageAsync(Username, Password, UserID, ImageRowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteUploadedImageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ImageRowID As Integer, ByVal userState As Object)
            ' The callback field is filled on first use; later calls skip this branch.
            If (Me.DeleteUploadedImageOperationCompleted Is Nothing) Then
                Me.DeleteUploadedImageOperationCompleted = AddressOf Me.OnDeleteUploadedImageOperationCompleted
            End If
            ' Completion is reported through DeleteUploadedImageCompleted, including errors that
            ' the blocking version would throw.
            Me.InvokeAsync("DeleteUploadedImage", New Object() {Username, Password, UserID, ImageRowID}, Me.DeleteUploadedImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Packs the outcome of DeleteUploadedImage into typed args, but only when a subscriber
        ''' exists.
        ''' </summary>
        Private Sub OnDeleteUploadedImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteUploadedImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteUploadedImageCompleted(Me, New DeleteUploadedImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UpdateUploadedImages", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUploadedImages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Sends a whole DataSet in one request, so every table and row it holds goes to the
            ' service together. The reply is a single string.
            Dim results() As Object = Me.Invoke("UpdateUploadedImages", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUploadedImagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.UpdateUploadedImagesAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUploadedImagesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Uses lazy delegate creation here as in every other asynchronous operation.
            If (Me.UpdateUploadedImagesOperationCompleted Is Nothing) Then
                Me.UpdateUploadedImagesOperationCompleted = AddressOf Me.OnUpdateUploadedImagesOperationCompleted
            End If
            ' The method returns before the DataSet has been processed; the outcome comes through
            ' UpdateUploadedImagesCompleted.
            Me.InvokeAsync("UpdateUploadedImages", New Object() {Username, Password, UserID, ds}, Me.UpdateUploadedImagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips building event args when UpdateUploadedImagesCompleted has no handlers.
        ''' </summary>
        Private Sub OnUpdateUploadedImagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUploadedImagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateUploadedImagesCompleted(Me, New UpdateUploadedImagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UpdateUploadedImage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUploadedImage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ImageRowID As Integer, ByVal Comments As String, ByVal VisibleToOwner As Boolean) As String
            ' Sends one image's fields in order: ImageRowID, Comments, then the VisibleToOwner
            ' Boolean. A Nothing Comments value is passed through without any check here.
            Dim results() As Object = Me.Invoke("UpdateUploadedImage", New Object() {Username, Password, UserID, ImageRowID, Comments, VisibleToOwner})
            ' Returns the service's reply string from index 0 unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUploadedImageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ImageRowID As Integer, ByVal Comments As String, ByVal VisibleToOwner As Boolean)
            ' Forwards to the seven-argument overload with Nothing as userState.
            Me.UpdateUploadedImageAsync(Username, Password, UserID, ImageRowID, Comments, VisibleToOwner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUploadedImageAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ImageRowID As Integer, ByVal Comments As String, ByVal VisibleToOwner As Boolean, ByVal userState As Object)
            ' The single delegate created here is shared by all asynchronous UpdateUploadedImage
            ' calls on this instance.
            If (Me.UpdateUploadedImageOperationCompleted Is Nothing) Then
                Me.UpdateUploadedImageOperationCompleted = AddressOf Me.OnUpdateUploadedImageOperationCompleted
            End If
            ' The six values must stay in the same order as the blocking version so both paths
            ' build the same request.
            Me.InvokeAsync("UpdateUploadedImage", New Object() {Username, Password, UserID, ImageRowID, Comments, VisibleToOwner}, Me.UpdateUploadedImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports the end of an asynchronous UpdateUploadedImage call, with any fault carried in
        ''' Error.
        ''' </summary>
        Private Sub OnUpdateUploadedImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUploadedImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateUploadedImageCompleted(Me, New UpdateUploadedImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetSEOReports", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSEOReports(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Takes only the Username, Password and UserID values and returns a DataSet. A fault
            ' throws instead of returning.
            Dim results() As Object = Me.Invoke("GetSEOReports", New Object() {Username, Password, UserID})
            ' Index 0 is cast to DataSet; a missing result element yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSEOReportsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with Nothing as userState.
            Me.GetSEOReportsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSEOReportsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Creates the callback once and reuses it on later report requests.
            If (Me.GetSEOReportsOperationCompleted Is Nothing) Then
                Me.GetSEOReportsOperationCompleted = AddressOf Me.OnGetSEOReportsOperationCompleted
            End If
            ' The report data becomes available only through GetSEOReportsCompletedEventArgs.
            Me.InvokeAsync("GetSEOReports", New Object() {Username, Password, UserID}, Me.GetSEOReportsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips work when no subscriber is attached, dropping the reports and any error.
        ''' </summary>
        Private Sub OnGetSEOReportsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSEOReportsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSEOReportsCompleted(Me, New GetSEOReportsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetGuestReviews", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGuestReviews(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ApprovalType As eGuestReviewsApprovalType) As System.Data.DataSet
            ' ApprovalType is an enum. XmlSerializer writes enums as their member names, so
            ' renaming a member of eGuestReviewsApprovalType would change what is sent.
            Dim results() As Object = Me.Invoke("GetGuestReviews", New Object() {Username, Password, UserID, PropertyID, ApprovalType})
            ' Casts the first result to DataSet holding the reviews the service selected.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGuestReviewsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ApprovalType As eGuestReviewsApprovalType)
            ' Passes Nothing as userState to the six-argument overload.
            Me.GetGuestReviewsAsync(Username, Password, UserID, PropertyID, ApprovalType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGuestReviewsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ApprovalType As eGuestReviewsApprovalType, ByVal userState As Object)
            ' Uses the same lazy, once-per-instance callback creation as the other operations.
            If (Me.GetGuestReviewsOperationCompleted Is Nothing) Then
                Me.GetGuestReviewsOperationCompleted = AddressOf Me.OnGetGuestReviewsOperationCompleted
            End If
            ' Sends the enum value in the same position as the blocking call.
            Me.InvokeAsync("GetGuestReviews", New Object() {Username, Password, UserID, PropertyID, ApprovalType}, Me.GetGuestReviewsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the GetGuestReviews outcome, including any error, to subscribers through typed
        ''' event args.
        ''' </summary>
        Private Sub OnGetGuestReviewsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGuestReviewsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGuestReviewsCompleted(Me, New GetGuestReviewsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddGuestReview", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddGuestReview(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As Integer
            ' Unlike most operations here, this one returns an Integer rather than a string or
            ' DataSet.
            Dim results() As Object = Me.Invoke("AddGuestReview", New Object() {Username, Password, UserID, PropertyID})
            ' CType converts the boxed value at index 0 to Integer. A Nothing result would become
            ' 0, and a non-numeric value would throw.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddGuestReviewAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer)
            ' Forwards with Nothing as userState.
            Me.AddGuestReviewAsync(Username, Password, UserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddGuestReviewAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Creates the AddGuestReview callback on first use only.
            If (Me.AddGuestReviewOperationCompleted Is Nothing) Then
                Me.AddGuestReviewOperationCompleted = AddressOf Me.OnAddGuestReviewOperationCompleted
            End If
            ' The returned Integer is delivered later through AddGuestReviewCompletedEventArgs.
            Me.InvokeAsync("AddGuestReview", New Object() {Username, Password, UserID, PropertyID}, Me.AddGuestReviewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Packs the AddGuestReview outcome into typed args when a subscriber exists.
        ''' </summary>
        Private Sub OnAddGuestReviewOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddGuestReviewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddGuestReviewCompleted(Me, New AddGuestReviewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteGuestReview", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteGuestReview(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ReviewID As Integer) As String
            ' Sends PropertyID before ReviewID. Swapping these two integers would still serialize
            ' without error but would target the wrong records.
            Dim results() As Object = Me.Invoke("DeleteGuestReview", New Object() {Username, Password, UserID, PropertyID, ReviewID})
            ' Returns the reply string at index 0 without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteGuestReviewAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ReviewID As Integer)
            ' Forwards with Nothing as userState.
            Me.DeleteGuestReviewAsync(Username, Password, UserID, PropertyID, ReviewID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteGuestReviewAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ReviewID As Integer, ByVal userState As Object)
            ' Fills the callback field on first use, like every asynchronous operation here.
            If (Me.DeleteGuestReviewOperationCompleted Is Nothing) Then
                Me.DeleteGuestReviewOperationCompleted = AddressOf Me.OnDeleteGuestReviewOperationCompleted
            End If
            ' The result arrives through DeleteGuestReviewCompleted; failures appear in its Error
            ' instead of being thrown.
            Me.InvokeAsync("DeleteGuestReview", New Object() {Username, Password, UserID, PropertyID, ReviewID}, Me.DeleteGuestReviewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When no subscriber is attached, nothing is raised and the outcome is lost.
        ''' </summary>
        Private Sub OnDeleteGuestReviewOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteGuestReviewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteGuestReviewCompleted(Me, New DeleteGuestReviewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveGuestReviews", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveGuestReviews(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Sends the DataSet with its schema in one request and blocks for the reply string. A
            ' fault throws here.
            Dim results() As Object = Me.Invoke("SaveGuestReviews", New Object() {Username, Password, UserID, ds})
            ' Casts index 0 to String for the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveGuestReviewsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards with Nothing as userState to the five-argument overload.
            Me.SaveGuestReviewsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveGuestReviewsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The SaveGuestReviews callback field is filled lazily and then reused.
            If (Me.SaveGuestReviewsOperationCompleted Is Nothing) Then
                Me.SaveGuestReviewsOperationCompleted = AddressOf Me.OnSaveGuestReviewsOperationCompleted
            End If
            ' Starts the request and returns at once, passing the stored callback and userState to
            ' the base class.
            Me.InvokeAsync("SaveGuestReviews", New Object() {Username, Password, UserID, ds}, Me.SaveGuestReviewsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
