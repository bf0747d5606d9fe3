' Client-side proxy methods that send SOAP requests to read, add, save and delete text
' descriptions and images for a property, and to upload a file. Most operations come in three
' forms: a blocking function that calls Invoke and casts the first result element, a short Async
' overload that forwards with a Nothing user state, and a full Async overload that caches a
' callback delegate and calls InvokeAsync. When an async request finishes, the matching
' On...OperationCompleted handler wraps the framework's InvokeCompletedEventArgs in an
' operation-specific argument object and raises the completed event. Callers must attach a handler
' to that event before starting the call, because results that arrive with no handler attached are
' discarded. Every request carries the user name and password as ordinary parameters, so no login
' state is kept between calls.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the save-user-details request. The framework passes the finished
        ''' call's InvokeCompletedEventArgs as a plain Object, which is why a cast is needed.
        ''' </summary>
        Private Sub OnSaveUserDetailsOperationCompleted(ByVal arg As Object)
            ' SaveUserDetailsCompletedEvent is the hidden backing field Visual Basic creates for
            ' the event. It is Nothing while no handler is attached, and in that case the result,
            ' including any error, is silently dropped.
            If (Not (Me.SaveUserDetailsCompletedEvent) Is Nothing) Then
                ' The cast cannot fail for calls started through InvokeAsync, because that method
                ' always hands its callback an InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they arrive. The typed
                ' event argument decides how the caller reads the returned value and whether an
                ' error surfaces.
                RaiseEvent SaveUserDetailsCompleted(Me, New SaveUserDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces.
        ''' Literal use with the Wrapped style means each parameter name becomes an XML element name
        ''' inside a DeleteDescription wrapper, so renaming a parameter changes what the server
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteDescription", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal UserID As Integer, ByVal DescriptionSetID As Integer) As String
            ' Invoke matches the array to the method's parameters by position. With six values,
            ' the Integer arguments can be swapped without any compiler error, for example
            ' DescriptionID and UserID. A SOAP fault from the server surfaces here as an exception
            ' rather than as a return value.
            Dim results() As Object = Me.Invoke("DeleteDescription", New Object() {PropertyID, UserName, Password, DescriptionID, UserID, DescriptionSetID})
            ' The response holds a single return value at index 0. If the server sends no value,
            ' the cast to String yields Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state. Two of these calls still in
        ''' flight cannot be told apart in the completed event.
        ''' </summary>
        Public Overloads Sub DeleteDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal UserID As Integer, ByVal DescriptionSetID As Integer)
            Me.DeleteDescriptionAsync(PropertyID, UserName, Password, DescriptionID, UserID, DescriptionSetID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned unchanged in the completed event's UserState, which lets a
        ''' caller match a response to the request that started it.
        ''' </summary>
        Public Overloads Sub DeleteDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal UserID As Integer, ByVal DescriptionSetID As Integer, ByVal userState As Object)
            ' The callback delegate is created on first use and then cached in a field, so
            ' repeated calls reuse a single delegate instead of allocating a new one each time.
            If (Me.DeleteDescriptionOperationCompleted Is Nothing) Then
                Me.DeleteDescriptionOperationCompleted = AddressOf Me.OnDeleteDescriptionOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback later runs through the synchronization
            ' context captured when the call started, so on a UI thread the completed event is
            ' raised on that thread.
            Me.InvokeAsync("DeleteDescription", New Object() {PropertyID, UserName, Password, DescriptionID, UserID, DescriptionSetID}, Me.DeleteDescriptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other completion handlers: it raises DeleteDescriptionCompleted only
        ''' when a handler is attached.
        ''' </summary>
        Private Sub OnDeleteDescriptionOperationCompleted(ByVal arg As Object)
            ' With no subscriber, a failed delete leaves no trace, because the error inside
            ' invokeArgs is never read.
            If (Not (Me.DeleteDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteDescriptionCompleted(Me, New DeleteDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet of descriptions in one call. The DataSet is serialized into the
        ''' request body, so its size grows with the number of rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveDescriptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveDescriptions(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsDescriptions As System.Data.DataSet, ByVal UserID As Integer) As String
            ' The DataSet is the fourth element, between Password and UserID. The order here must
            ' stay the same as in the method signature.
            Dim results() As Object = Me.Invoke("SaveDescriptions", New Object() {PropertyID, UserName, Password, dsDescriptions, UserID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state to the full overload below.
        ''' </summary>
        Public Overloads Sub SaveDescriptionsAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsDescriptions As System.Data.DataSet, ByVal UserID As Integer)
            Me.SaveDescriptionsAsync(PropertyID, UserName, Password, dsDescriptions, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate caching as the other async overloads. The DataSet is serialized when
        ''' the request is sent, and the code does not copy it beforehand.
        ''' </summary>
        Public Overloads Sub SaveDescriptionsAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsDescriptions As System.Data.DataSet, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.SaveDescriptionsOperationCompleted Is Nothing) Then
                Me.SaveDescriptionsOperationCompleted = AddressOf Me.OnSaveDescriptionsOperationCompleted
            End If
            ' The argument array repeats the synchronous version's order, so any change to one
            ' ordering has to be made in both.
            Me.InvokeAsync("SaveDescriptions", New Object() {PropertyID, UserName, Password, dsDescriptions, UserID}, Me.SaveDescriptionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveDescriptionsCompleted only if some handler is subscribed to it.
        ''' </summary>
        Private Sub OnSaveDescriptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveDescriptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveDescriptionsCompleted(Me, New SaveDescriptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves the text of a single description, which is identified by DescriptionID, whereas
        ''' SaveDescriptions sends a whole DataSet of rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveDescription", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal Descriptiontext As String, ByVal UserID As Integer) As String
            ' Descriptiontext is a String placed between two Integers. Passing Nothing is not
            ' checked locally, and how it is sent depends on the serializer.
            Dim results() As Object = Me.Invoke("SaveDescription", New Object() {PropertyID, UserName, Password, DescriptionID, Descriptiontext, UserID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short overload that passes Nothing as the user state.
        ''' </summary>
        Public Overloads Sub SaveDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal Descriptiontext As String, ByVal UserID As Integer)
            Me.SaveDescriptionAsync(PropertyID, UserName, Password, DescriptionID, Descriptiontext, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form: it ensures the cached callback exists, then queues the request.
        ''' </summary>
        Public Overloads Sub SaveDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal Descriptiontext As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.SaveDescriptionOperationCompleted Is Nothing) Then
                Me.SaveDescriptionOperationCompleted = AddressOf Me.OnSaveDescriptionOperationCompleted
            End If
            ' Seven values in total are sent: six parameters, followed by userState, which is kept
            ' locally and never sent to the server.
            Me.InvokeAsync("SaveDescription", New Object() {PropertyID, UserName, Password, DescriptionID, Descriptiontext, UserID}, Me.SaveDescriptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the finished call in SaveDescriptionCompletedEventArgs and raises the event when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnSaveDescriptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveDescriptionCompleted(Me, New SaveDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one description by ID. Unlike the write operations, it sends no UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDescription", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer) As String
            ' Only four values are sent: the property ID, the credentials and DescriptionID.
            Dim results() As Object = Me.Invoke("GetDescription", New Object() {PropertyID, UserName, Password, DescriptionID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with a Nothing state.
        ''' </summary>
        Public Overloads Sub GetDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer)
            Me.GetDescriptionAsync(PropertyID, UserName, Password, DescriptionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses GetDescriptionOperationCompleted after its first assignment. All GetDescription
        ''' calls on this instance share that one callback.
        ''' </summary>
        Public Overloads Sub GetDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DescriptionID As Integer, ByVal userState As Object)
            If (Me.GetDescriptionOperationCompleted Is Nothing) Then
                Me.GetDescriptionOperationCompleted = AddressOf Me.OnGetDescriptionOperationCompleted
            End If
            ' Several overlapping calls on one proxy instance are allowed here. Each completion
            ' carries its own userState, which is how a caller tells them apart.
            Me.InvokeAsync("GetDescription", New Object() {PropertyID, UserName, Password, DescriptionID}, Me.GetDescriptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDescriptionCompleted only when a handler is attached, and does nothing
        ''' otherwise.
        ''' </summary>
        Private Sub OnGetDescriptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDescriptionCompleted(Me, New GetDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddDescription is the only operation in this group whose return value is an Integer. The
        ''' value comes back in the response's first element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddDescription", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDescription(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal Title As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer) As Integer
            ' Title goes fourth, after Password. UserID and DescriptionSetID are adjacent Integers
            ' and are easy to swap by mistake.
            Dim results() As Object = Me.Invoke("AddDescription", New Object() {PropertyID, UserName, Password, Title, UserID, DescriptionSetID})
            ' If the response carries an Integer, the CType call converts it directly. A
            ' non-numeric value would throw an InvalidCastException here instead of returning a
            ' default.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so a caller that adds several descriptions at once cannot
        ''' match each returned value to its title.
        ''' </summary>
        Public Overloads Sub AddDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal Title As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer)
            Me.AddDescriptionAsync(PropertyID, UserName, Password, Title, UserID, DescriptionSetID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing the title or another key as userState lets the completed handler tell which add
        ''' produced which returned Integer.
        ''' </summary>
        Public Overloads Sub AddDescriptionAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal Title As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer, ByVal userState As Object)
            If (Me.AddDescriptionOperationCompleted Is Nothing) Then
                Me.AddDescriptionOperationCompleted = AddressOf Me.OnAddDescriptionOperationCompleted
            End If
            ' The callback fires once per request. The order of completions across concurrent
            ' requests is not tied to the order in which they were sent.
            Me.InvokeAsync("AddDescription", New Object() {PropertyID, UserName, Password, Title, UserID, DescriptionSetID}, Me.AddDescriptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds AddDescriptionCompletedEventArgs from the raw arguments and raises the event when
        ''' it has a subscriber.
        ''' </summary>
        Private Sub OnAddDescriptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddDescriptionCompleted(Me, New AddDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet that is rebuilt from the XML in the response, so each call yields a
        ''' new object that is not linked to earlier results.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDescriptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDescriptions(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer) As System.Data.DataSet
            ' Sends five values. DescriptionSetID selects the set, and UserID comes before it.
            Dim results() As Object = Me.Invoke("GetDescriptions", New Object() {PropertyID, UserName, Password, UserID, DescriptionSetID})
            ' The cast to DataSet succeeds only if the response element held a deserialized
            ' DataSet. A response with no value gives Nothing, which callers should check before
            ' reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing state.
        ''' </summary>
        Public Overloads Sub GetDescriptionsAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer)
            Me.GetDescriptionsAsync(PropertyID, UserName, Password, UserID, DescriptionSetID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the cached callback on first use, then queues the request.
        ''' </summary>
        Public Overloads Sub GetDescriptionsAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal DescriptionSetID As Integer, ByVal userState As Object)
            If (Me.GetDescriptionsOperationCompleted Is Nothing) Then
                Me.GetDescriptionsOperationCompleted = AddressOf Me.OnGetDescriptionsOperationCompleted
            End If
            ' The order of the argument array matches GetDescriptions: the property ID, the two
            ' credentials, UserID, then DescriptionSetID.
            Me.InvokeAsync("GetDescriptions", New Object() {PropertyID, UserName, Password, UserID, DescriptionSetID}, Me.GetDescriptionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDescriptionsCompleted only if some handler is subscribed to it.
        ''' </summary>
        Private Sub OnGetDescriptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDescriptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDescriptionsCompleted(Me, New GetDescriptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes an image by file name rather than by numeric ID. HasVideo is sent as a Boolean
        ''' element beside it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteImage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteImage(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal HasVideo As Boolean, ByVal UserID As Integer) As String
            ' FileName and HasVideo sit between Password and UserID, and the six positions must
            ' match the signature above.
            Dim results() As Object = Me.Invoke("DeleteImage", New Object() {PropertyID, UserName, Password, FileName, HasVideo, UserID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state.
        ''' </summary>
        Public Overloads Sub DeleteImageAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal HasVideo As Boolean, ByVal UserID As Integer)
            Me.DeleteImageAsync(PropertyID, UserName, Password, FileName, HasVideo, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy caching of the DeleteImage callback delegate as the other operations.
        ''' </summary>
        Public Overloads Sub DeleteImageAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal HasVideo As Boolean, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.DeleteImageOperationCompleted Is Nothing) Then
                Me.DeleteImageOperationCompleted = AddressOf Me.OnDeleteImageOperationCompleted
            End If
            ' Queues the delete request and returns at once. The outcome arrives only through
            ' DeleteImageCompleted.
            Me.InvokeAsync("DeleteImage", New Object() {PropertyID, UserName, Password, FileName, HasVideo, UserID}, Me.DeleteImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteImageCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnDeleteImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteImageCompleted(Me, New DeleteImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike DeleteImage, this operation takes no PropertyID. The image is named only by
        ''' FileName together with the user's credentials and UserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteImageLibraryImage", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteImageLibraryImage(ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal UserID As Integer) As String
            ' Four values are sent, and the credentials come first here rather than after a
            ' PropertyID.
            Dim results() As Object = Me.Invoke("DeleteImageLibraryImage", New Object() {UserName, Password, FileName, UserID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub DeleteImageLibraryImageAsync(ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal UserID As Integer)
            Me.DeleteImageLibraryImageAsync(UserName, Password, FileName, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the cached delegate once and then reuses it.
        ''' </summary>
        Public Overloads Sub DeleteImageLibraryImageAsync(ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.DeleteImageLibraryImageOperationCompleted Is Nothing) Then
                Me.DeleteImageLibraryImageOperationCompleted = AddressOf Me.OnDeleteImageLibraryImageOperationCompleted
            End If
            ' The argument order here matches the synchronous DeleteImageLibraryImage exactly.
            Me.InvokeAsync("DeleteImageLibraryImage", New Object() {UserName, Password, FileName, UserID}, Me.DeleteImageLibraryImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteImageLibraryImageCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnDeleteImageLibraryImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteImageLibraryImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteImageLibraryImageCompleted(Me, New DeleteImageLibraryImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet of image rows with no PropertyID. UserID goes third, before the DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebImageDescriptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebImageDescriptions(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsImages As System.Data.DataSet) As String
            ' The DataSet comes last here, whereas SaveImages puts it before UserID. Check each
            ' signature before editing an argument array.
            Dim results() As Object = Me.Invoke("SaveWebImageDescriptions", New Object() {UserName, Password, UserID, dsImages})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short form that forwards with a Nothing state.
        ''' </summary>
        Public Overloads Sub SaveWebImageDescriptionsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsImages As System.Data.DataSet)
            Me.SaveWebImageDescriptionsAsync(UserName, Password, UserID, dsImages, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates and caches the callback delegate for this operation.
        ''' </summary>
        Public Overloads Sub SaveWebImageDescriptionsAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsImages As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveWebImageDescriptionsOperationCompleted Is Nothing) Then
                Me.SaveWebImageDescriptionsOperationCompleted = AddressOf Me.OnSaveWebImageDescriptionsOperationCompleted
            End If
            ' Queues the request. The DataSet is serialized when the request is sent.
            Me.InvokeAsync("SaveWebImageDescriptions", New Object() {UserName, Password, UserID, dsImages}, Me.SaveWebImageDescriptionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveWebImageDescriptionsCompleted when some handler is subscribed.
        ''' </summary>
        Private Sub OnSaveWebImageDescriptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveWebImageDescriptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWebImageDescriptionsCompleted(Me, New SaveWebImageDescriptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves a DataSet of images for one property. Its argument order matches SaveDescriptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveImages", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveImages(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsImages As System.Data.DataSet, ByVal UserID As Integer) As String
            ' The order is PropertyID, the two credentials, the DataSet, then UserID.
            Dim results() As Object = Me.Invoke("SaveImages", New Object() {PropertyID, UserName, Password, dsImages, UserID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub SaveImagesAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsImages As System.Data.DataSet, ByVal UserID As Integer)
            Me.SaveImagesAsync(PropertyID, UserName, Password, dsImages, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same cached-callback setup as the other async overloads.
        ''' </summary>
        Public Overloads Sub SaveImagesAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsImages As System.Data.DataSet, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.SaveImagesOperationCompleted Is Nothing) Then
                Me.SaveImagesOperationCompleted = AddressOf Me.OnSaveImagesOperationCompleted
            End If
            ' The completion is delivered later through OnSaveImagesOperationCompleted.
            Me.InvokeAsync("SaveImages", New Object() {PropertyID, UserName, Password, dsImages, UserID}, Me.SaveImagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveImagesCompleted only if it has a handler attached.
        ''' </summary>
        Private Sub OnSaveImagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveImagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveImagesCompleted(Me, New SaveImagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This signature puts UserID second, right after PropertyID and before the credentials.
        ''' Most other methods here put the credentials second.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetImageList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImageList(ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String) As System.Data.DataSet
            ' Both leading values are Integers, so swapping PropertyID and UserID compiles cleanly
            ' but sends the wrong values.
            Dim results() As Object = Me.Invoke("GetImageList", New Object() {PropertyID, UserID, UserName, Password})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Keeps the same unusual order as GetImageList and passes Nothing as the state.
        ''' </summary>
        Public Overloads Sub GetImageListAsync(ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String)
            Me.GetImageListAsync(PropertyID, UserID, UserName, Password, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback on first use, then queues the request.
        ''' </summary>
        Public Overloads Sub GetImageListAsync(ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetImageListOperationCompleted Is Nothing) Then
                Me.GetImageListOperationCompleted = AddressOf Me.OnGetImageListOperationCompleted
            End If
            ' The argument order must stay the same as the synchronous GetImageList.
            Me.InvokeAsync("GetImageList", New Object() {PropertyID, UserID, UserName, Password}, Me.GetImageListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetImageListCompleted when some handler is subscribed.
        ''' </summary>
        Private Sub OnGetImageListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetImageListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetImageListCompleted(Me, New GetImageListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here the credentials come first and PropertyID is last, which is the reverse of
        ''' GetImageList's placement for the same four values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetImageLibraryList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImageLibraryList(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' The array follows this method's own order: UserName, Password, UserID, then
            ' PropertyID.
            Dim results() As Object = Me.Invoke("GetImageLibraryList", New Object() {UserName, Password, UserID, PropertyID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetImageLibraryListAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer)
            Me.GetImageLibraryListAsync(UserName, Password, UserID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback delegate on first use.
        ''' </summary>
        Public Overloads Sub GetImageLibraryListAsync(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.GetImageLibraryListOperationCompleted Is Nothing) Then
                Me.GetImageLibraryListOperationCompleted = AddressOf Me.OnGetImageLibraryListOperationCompleted
            End If
            ' Queues the request and returns immediately.
            Me.InvokeAsync("GetImageLibraryList", New Object() {UserName, Password, UserID, PropertyID}, Me.GetImageLibraryListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetImageLibraryListCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetImageLibraryListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetImageLibraryListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetImageLibraryListCompleted(Me, New GetImageLibraryListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary data type sends the byte array as Base64 text, so the whole file is
        ''' held in memory and the body grows by about a third. For example, a 3,000,000-byte file
        ''' becomes 4,000,000 characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UploadFile", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal f() As Byte, ByVal fileName As String, ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal ImageType As Integer, ByVal UserID As Integer, ByVal TopBanner As Boolean, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal FileUploadComment As String) As String
            ' Eleven positional values are sent. Five of them are Integers (PropertyID, ImageType,
            ' UserID, InvoiceRowID and BookingID), so a misplaced one still compiles.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {f, fileName, PropertyID, UserName, Password, ImageType, UserID, TopBanner, InvoiceRowID, BookingID, FileUploadComment})
            ' The server's reply is read as a String from the first element of the response.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short async form of the upload. It passes every argument through unchanged.
        ''' </summary>
        Public Overloads Sub UploadFileAsync(ByVal f() As Byte, ByVal fileName As String, ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal ImageType As Integer, ByVal UserID As Integer, ByVal TopBanner As Boolean, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal FileUploadComment As String)
            ' A Nothing user state is appended as the twelfth argument. The byte array is passed
            ' by reference, not copied, so the caller should not change it before the request is
            ' sent.
            Me.UploadFileAsync(f, fileName, PropertyID, UserName, Password, ImageType, UserID, TopBanner, InvoiceRowID, BookingID, FileUploadComment, Nothing)
        End Sub
        
    End Class
    
End Namespace
