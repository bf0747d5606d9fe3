' Client-side SOAP proxy calls for the service's blog text, email templates, quote types, guest
' contact export and news items, each sent over HTTP as a document/literal wrapped request.
' Operations share one pattern: a blocking function calls Invoke and casts the first returned
' element; a short Async overload forwards a Nothing user state; and the full Async overload
' creates a completion delegate once, stores it, then calls InvokeAsync. That delegate reaches a
' private handler, which wraps the InvokeCompletedEventArgs in the operation's own event args and
' raises its Completed event. Handlers must be attached before a call finishes, or its result is
' dropped.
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
        Public Overloads Sub GetBlogTextAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal userState As Object)
            ' The delegate is built on the first async GetBlogText call and kept in this field, so
            ' every later call hands InvokeAsync the same instance instead of allocating a new
            ' one.
            If (Me.GetBlogTextOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the completion is reported through the
                ' proxy object that started the call.
                Me.GetBlogTextOperationCompleted = AddressOf Me.OnGetBlogTextOperationCompleted
            End If
            ' InvokeAsync returns at once and finds the SOAP metadata by the method name given
            ' here. Values are serialized by position, so the array order must match the declared
            ' parameters. userState comes back unchanged in the event args and is the key
            ' CancelAsync uses to stop this particular call.
            Me.InvokeAsync("GetBlogText", New Object() {Username, Password, UserID, BlogID}, Me.GetBlogTextOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async GetBlogText call ends, whether it succeeded, failed or was cancelled.
        ''' The base class passes the outcome in as an untyped argument.
        ''' </summary>
        Private Sub OnGetBlogTextOperationCompleted(ByVal arg As Object)
            ' GetBlogTextCompletedEvent is the delegate behind the GetBlogTextCompleted event in
            ' Visual Basic. Nothing means no handler is attached, and the finished result is
            ' discarded without any error being surfaced.
            If (Not (Me.GetBlogTextCompletedEvent) Is Nothing) Then
                ' InvokeAsync reports completion with InvokeCompletedEventArgs, so this narrowing
                ' from Object is to the expected type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass straight through. A server fault or
                ' transport failure arrives in Error rather than being thrown here, so handlers
                ' must check Error and Cancelled before trusting Results.
                RaiseEvent GetBlogTextCompleted(Me, New GetBlogTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBlogText", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBlogText(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal Text As String) As <System.Xml.Serialization.XmlElementAttribute("SaveBlogTextResult")> String
            ' Invoke blocks until the response arrives. It writes the five values, in this order,
            ' as children of the wrapped SaveBlogText request element. A SOAP fault comes back to
            ' the caller as a thrown exception, and the function does not return.
            Dim results() As Object = Me.Invoke("SaveBlogText", New Object() {Username, Password, UserID, BlogID, Text})
            ' Element 0 is the value read from the SaveBlogTextResult element. With Option Strict
            ' Off, a missing result converts to Nothing instead of failing the cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBlogTextAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal Text As String)
            ' Passing Nothing as userState means completions from this overload can't be told
            ' apart by state, and CancelAsync can't target one of them individually.
            Me.SaveBlogTextAsync(Username, Password, UserID, BlogID, Text, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBlogTextAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal Text As String, ByVal userState As Object)
            ' Uses the same lazy setup as GetBlogTextAsync, but with its own field, so each
            ' operation keeps a separate completion route and handler.
            If (Me.SaveBlogTextOperationCompleted Is Nothing) Then
                Me.SaveBlogTextOperationCompleted = AddressOf Me.OnSaveBlogTextOperationCompleted
            End If
            ' Text travels as a string element. XML serialization escapes any markup inside it, so
            ' it is not embedded as nodes.
            Me.InvokeAsync("SaveBlogText", New Object() {Username, Password, UserID, BlogID, Text}, Me.SaveBlogTextOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished SaveBlogText call from the base class, on the context that was
        ''' current when InvokeAsync was called.
        ''' </summary>
        Private Sub OnSaveBlogTextOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, a failed save goes unnoticed, because the Error it carries is
            ' never read.
            If (Not (Me.SaveBlogTextCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is the same object array that Invoke would return, so its
                ' first element is the server's string reply.
                RaiseEvent SaveBlogTextCompleted(Me, New SaveBlogTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/IsUserSupersiteAgentOnly", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUserSupersiteAgentOnly(ByVal UserID As Integer) As <System.Xml.Serialization.XmlElementAttribute("IsUserSupersiteAgentOnlyResult")> Boolean
            ' Only the numeric user id is sent. Every other call in this class also sends Username
            ' and Password, but this request carries no credentials.
            Dim results() As Object = Me.Invoke("IsUserSupersiteAgentOnly", New Object() {UserID})
            ' Converting Nothing to Boolean gives False, so a missing result reads the same as a
            ' negative answer. For example, a nil response yields False, not an exception.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsUserSupersiteAgentOnlyAsync(ByVal UserID As Integer)
            ' Forwards to the state-taking overload with Nothing, so this call can't be told apart
            ' from others in the completion handler.
            Me.IsUserSupersiteAgentOnlyAsync(UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsUserSupersiteAgentOnlyAsync(ByVal UserID As Integer, ByVal userState As Object)
            ' The completion delegate is created once and then reused for all later
            ' IsUserSupersiteAgentOnly async calls on this proxy.
            If (Me.IsUserSupersiteAgentOnlyOperationCompleted Is Nothing) Then
                Me.IsUserSupersiteAgentOnlyOperationCompleted = AddressOf Me.OnIsUserSupersiteAgentOnlyOperationCompleted
            End If
            ' UserID is boxed into the object array, and the base class writes it as an integer
            ' element when it serializes the request.
            Me.InvokeAsync("IsUserSupersiteAgentOnly", New Object() {UserID}, Me.IsUserSupersiteAgentOnlyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of the async IsUserSupersiteAgentOnly call, including failure and
        ''' cancellation.
        ''' </summary>
        Private Sub OnIsUserSupersiteAgentOnlyOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the Boolean answer and any error are both dropped.
            If (Not (Me.IsUserSupersiteAgentOnlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result sits untyped in Results. The typed event args class is what
                ' exposes it to handlers.
                RaiseEvent IsUserSupersiteAgentOnlyCompleted(Me, New IsUserSupersiteAgentOnlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetEmailTemplateHTML", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEmailTemplateHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer) As <System.Xml.Serialization.XmlElementAttribute("GetEmailTemplateHTMLResult")> GetEmailTemplateHTMLResult
            ' Returns the GetEmailTemplateHTMLResult type rather than a plain string, so the
            ' response is deserialized into that class's members by XML serialization.
            Dim results() As Object = Me.Invoke("GetEmailTemplateHTML", New Object() {Username, Password, UserID, TemplateID})
            ' This is a cast to a reference type, so a nil response yields Nothing. Callers need a
            ' null check before reading members of the result.
            Return CType(results(0),GetEmailTemplateHTMLResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEmailTemplateHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer)
            ' Forwards with a Nothing state, like the other short async overloads in this class.
            Me.GetEmailTemplateHTMLAsync(Username, Password, UserID, TemplateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEmailTemplateHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateID As Integer, ByVal userState As Object)
            ' Lazy one-time delegate setup, kept in a field specific to GetEmailTemplateHTML.
            If (Me.GetEmailTemplateHTMLOperationCompleted Is Nothing) Then
                Me.GetEmailTemplateHTMLOperationCompleted = AddressOf Me.OnGetEmailTemplateHTMLOperationCompleted
            End If
            ' The argument order Username, Password, UserID, TemplateID must match the synchronous
            ' GetEmailTemplateHTML signature, because InvokeAsync maps values to that method's
            ' parameters by position.
            Me.InvokeAsync("GetEmailTemplateHTML", New Object() {Username, Password, UserID, TemplateID}, Me.GetEmailTemplateHTMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEmailTemplateHTMLOperationCompleted(ByVal arg As Object)
            ' Skips building event args when nothing listens for GetEmailTemplateHTMLCompleted.
            If (Not (Me.GetEmailTemplateHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The template result object stays untyped inside Results until the typed event
                ' args class reads it.
                RaiseEvent GetEmailTemplateHTMLCompleted(Me, New GetEmailTemplateHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveEmailTemplateHTML", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveEmailTemplateHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal Template As String) As <System.Xml.Serialization.XmlElementAttribute("SaveEmailTemplateHTMLResult")> String
            ' The fourth slot is serialized under the name TemplateRowID here, while
            ' GetEmailTemplateHTML sends TemplateID in that slot. The two are different wire
            ' parameters.
            Dim results() As Object = Me.Invoke("SaveEmailTemplateHTML", New Object() {Username, Password, UserID, TemplateRowID, Template})
            ' The string reply is returned as is. A missing result becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveEmailTemplateHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal Template As String)
            ' Forwards with Nothing as userState, so concurrent template saves started through
            ' this overload share the same state value.
            Me.SaveEmailTemplateHTMLAsync(Username, Password, UserID, TemplateRowID, Template, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveEmailTemplateHTMLAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TemplateRowID As Integer, ByVal Template As String, ByVal userState As Object)
            ' Lazy delegate setup. The field is reused on every later SaveEmailTemplateHTML async
            ' call.
            If (Me.SaveEmailTemplateHTMLOperationCompleted Is Nothing) Then
                Me.SaveEmailTemplateHTMLOperationCompleted = AddressOf Me.OnSaveEmailTemplateHTMLOperationCompleted
            End If
            ' Template is escaped as text during XML serialization, so HTML inside it is sent as a
            ' string value, not as XML nodes.
            Me.InvokeAsync("SaveEmailTemplateHTML", New Object() {Username, Password, UserID, TemplateRowID, Template}, Me.SaveEmailTemplateHTMLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the async SaveEmailTemplateHTML request completes in any
        ''' way.
        ''' </summary>
        Private Sub OnSaveEmailTemplateHTMLOperationCompleted(ByVal arg As Object)
            ' If there is no subscriber, the save outcome is lost, including any fault in Error.
            If (Not (Me.SaveEmailTemplateHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the outcome through unchanged. Handlers must check Error before reading
                ' the string result.
                RaiseEvent SaveEmailTemplateHTMLCompleted(Me, New SaveEmailTemplateHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQuoteTypes", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuoteTypes(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' A DataSet travels as XML that carries both schema and data. Invoke rebuilds it fully
            ' in client memory before returning.
            Dim results() As Object = Me.Invoke("GetQuoteTypes", New Object() {Username, Password, UserID})
            ' The cast yields Nothing when the result is missing, so callers should test for
            ' Nothing before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetQuoteTypesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards to the overload that takes a userState, passing Nothing.
            Me.GetQuoteTypesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetQuoteTypesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' The GetQuoteTypes completion delegate is created once and cached for later calls.
            If (Me.GetQuoteTypesOperationCompleted Is Nothing) Then
                Me.GetQuoteTypesOperationCompleted = AddressOf Me.OnGetQuoteTypesOperationCompleted
            End If
            ' Sends the three identifying values in signature order, and the DataSet result comes
            ' back through the completion handler.
            Me.InvokeAsync("GetQuoteTypes", New Object() {Username, Password, UserID}, Me.GetQuoteTypesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async GetQuoteTypes call ends.
        ''' </summary>
        Private Sub OnGetQuoteTypesOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the downloaded DataSet is discarded.
            If (Not (Me.GetQuoteTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet sits as Results(0), and Error or Cancelled must be checked before
                ' using it.
                RaiseEvent GetQuoteTypesCompleted(Me, New GetQuoteTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveQuoteType", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuoteType(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String, ByVal RowID As Integer) As <System.Xml.Serialization.XmlElementAttribute("SaveQuoteTypeResult")> String
            ' Sends both the new QuoteType text and the RowID of the entry being saved. QuoteType
            ' must stay before RowID to match the signature.
            Dim results() As Object = Me.Invoke("SaveQuoteType", New Object() {Username, Password, UserID, QuoteType, RowID})
            ' The string reply is returned unchanged. Nothing is returned if the result element is
            ' absent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveQuoteTypeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String, ByVal RowID As Integer)
            ' Forwards with a Nothing state.
            Me.SaveQuoteTypeAsync(Username, Password, UserID, QuoteType, RowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveQuoteTypeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String, ByVal RowID As Integer, ByVal userState As Object)
            ' Lazy, cached delegate setup for SaveQuoteType.
            If (Me.SaveQuoteTypeOperationCompleted Is Nothing) Then
                Me.SaveQuoteTypeOperationCompleted = AddressOf Me.OnSaveQuoteTypeOperationCompleted
            End If
            ' The argument array mirrors the SaveQuoteType parameter order, which the base class
            ' relies on when serializing.
            Me.InvokeAsync("SaveQuoteType", New Object() {Username, Password, UserID, QuoteType, RowID}, Me.SaveQuoteTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveQuoteTypeOperationCompleted(ByVal arg As Object)
            ' If nothing listens for SaveQuoteTypeCompleted, both the reply and any error are
            ' dropped.
            If (Not (Me.SaveQuoteTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the base class outcome into the SaveQuoteType-specific event args.
                RaiseEvent SaveQuoteTypeCompleted(Me, New SaveQuoteTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteQuoteType", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteQuoteType(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As <System.Xml.Serialization.XmlElementAttribute("DeleteQuoteTypeResult")> String
            ' Identifies the quote type only by RowID, sent after the credentials and user id.
            Dim results() As Object = Me.Invoke("DeleteQuoteType", New Object() {Username, Password, UserID, RowID})
            ' Returns the service's string reply. A missing result becomes Nothing, not an
            ' exception.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteQuoteTypeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer)
            ' Forwards with Nothing as userState.
            Me.DeleteQuoteTypeAsync(Username, Password, UserID, RowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteQuoteTypeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            ' The DeleteQuoteType completion delegate is created only once.
            If (Me.DeleteQuoteTypeOperationCompleted Is Nothing) Then
                Me.DeleteQuoteTypeOperationCompleted = AddressOf Me.OnDeleteQuoteTypeOperationCompleted
            End If
            ' Same four values and order as the synchronous DeleteQuoteType call.
            Me.InvokeAsync("DeleteQuoteType", New Object() {Username, Password, UserID, RowID}, Me.DeleteQuoteTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async DeleteQuoteType call.
        ''' </summary>
        Private Sub OnDeleteQuoteTypeOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, a failed delete is never reported.
            If (Not (Me.DeleteQuoteTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState straight into the typed args.
                RaiseEvent DeleteQuoteTypeCompleted(Me, New DeleteQuoteTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddQuoteType", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddQuoteType(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String) As <System.Xml.Serialization.XmlElementAttribute("AddQuoteTypeResult")> Integer
            ' AddQuoteType returns an Integer, while SaveQuoteType and DeleteQuoteType return
            ' strings.
            Dim results() As Object = Me.Invoke("AddQuoteType", New Object() {Username, Password, UserID, QuoteType})
            ' Under CType, Nothing converts to 0. For example, a nil result makes this return 0
            ' rather than throw.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddQuoteTypeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String)
            ' Forwards with a Nothing state.
            Me.AddQuoteTypeAsync(Username, Password, UserID, QuoteType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddQuoteTypeAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QuoteType As String, ByVal userState As Object)
            ' Lazy setup of the AddQuoteType completion delegate, reused for later calls.
            If (Me.AddQuoteTypeOperationCompleted Is Nothing) Then
                Me.AddQuoteTypeOperationCompleted = AddressOf Me.OnAddQuoteTypeOperationCompleted
            End If
            ' Sends the name as the fourth element. No row id is sent, unlike SaveQuoteType.
            Me.InvokeAsync("AddQuoteType", New Object() {Username, Password, UserID, QuoteType}, Me.AddQuoteTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async AddQuoteType call finishes or fails.
        ''' </summary>
        Private Sub OnAddQuoteTypeOperationCompleted(ByVal arg As Object)
            ' If there is no subscriber, the returned Integer is lost.
            If (Not (Me.AddQuoteTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays boxed in Results until the typed args read it.
                RaiseEvent AddQuoteTypeCompleted(Me, New AddQuoteTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/ExportGuestContactDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExportGuestContactDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivingFrom As Date, ByVal ArrivingTo As Date, ByVal IncludeCancelled As Boolean, ByVal PropertyType As Integer, ByVal FilterByCartItem As Boolean, ByVal CartItems As System.Data.DataSet, ByVal FilterByLocation As Boolean, ByVal Country As Integer, ByVal State As Integer, ByVal City As Integer, ByVal Community As Integer, ByVal iContactFormat As Boolean, ByVal FilterByCategory As Boolean, ByVal Category As Integer, ByVal IncludeOwnerBookings As Boolean) As System.Data.DataSet
            ' Sends eighteen values in this exact order. ArrivingFrom and ArrivingTo are written
            ' as xs:dateTime, and the CartItems DataSet is embedded as XML inside the request.
            ' Each Boolean flag is sent as its own field, and nothing here checks it against the
            ' values beside it.
            Dim results() As Object = Me.Invoke("ExportGuestContactDetails", New Object() {Username, Password, UserID, ArrivingFrom, ArrivingTo, IncludeCancelled, PropertyType, FilterByCartItem, CartItems, FilterByLocation, Country, State, City, Community, iContactFormat, FilterByCategory, Category, IncludeOwnerBookings})
            ' The exported rows come back as a DataSet, or as Nothing if the result is missing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExportGuestContactDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivingFrom As Date, ByVal ArrivingTo As Date, ByVal IncludeCancelled As Boolean, ByVal PropertyType As Integer, ByVal FilterByCartItem As Boolean, ByVal CartItems As System.Data.DataSet, ByVal FilterByLocation As Boolean, ByVal Country As Integer, ByVal State As Integer, ByVal City As Integer, ByVal Community As Integer, ByVal iContactFormat As Boolean, ByVal FilterByCategory As Boolean, ByVal Category As Integer, ByVal IncludeOwnerBookings As Boolean)
            ' Forwards all eighteen arguments in the same order, plus Nothing. A parameter added
            ' to one overload must go at the same position in all three methods and both arrays.
            Me.ExportGuestContactDetailsAsync(Username, Password, UserID, ArrivingFrom, ArrivingTo, IncludeCancelled, PropertyType, FilterByCartItem, CartItems, FilterByLocation, Country, State, City, Community, iContactFormat, FilterByCategory, Category, IncludeOwnerBookings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExportGuestContactDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ArrivingFrom As Date, ByVal ArrivingTo As Date, ByVal IncludeCancelled As Boolean, ByVal PropertyType As Integer, ByVal FilterByCartItem As Boolean, ByVal CartItems As System.Data.DataSet, ByVal FilterByLocation As Boolean, ByVal Country As Integer, ByVal State As Integer, ByVal City As Integer, ByVal Community As Integer, ByVal iContactFormat As Boolean, ByVal FilterByCategory As Boolean, ByVal Category As Integer, ByVal IncludeOwnerBookings As Boolean, ByVal userState As Object)
            ' Lazy, cached delegate setup for ExportGuestContactDetails.
            If (Me.ExportGuestContactDetailsOperationCompleted Is Nothing) Then
                Me.ExportGuestContactDetailsOperationCompleted = AddressOf Me.OnExportGuestContactDetailsOperationCompleted
            End If
            ' The array must match the synchronous ExportGuestContactDetails signature element by
            ' element, since values bind by position. For example, swapping Country and State
            ' would send each value under the other's name.
            Me.InvokeAsync("ExportGuestContactDetails", New Object() {Username, Password, UserID, ArrivingFrom, ArrivingTo, IncludeCancelled, PropertyType, FilterByCartItem, CartItems, FilterByLocation, Country, State, City, Community, iContactFormat, FilterByCategory, Category, IncludeOwnerBookings}, Me.ExportGuestContactDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the long-running export call.
        ''' </summary>
        Private Sub OnExportGuestContactDetailsOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the exported DataSet is discarded after it has been fully
            ' downloaded.
            If (Not (Me.ExportGuestContactDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the DataSet, and handlers should check them
                ' first.
                RaiseEvent ExportGuestContactDetailsCompleted(Me, New ExportGuestContactDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetNewItems", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNewItems(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Sends the same three values as GetQuoteTypes and receives a DataSet.
            Dim results() As Object = Me.Invoke("GetNewItems", New Object() {Username, Password, UserID})
            ' A missing result gives Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNewItemsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing state.
            Me.GetNewItemsAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNewItemsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Lazy one-time delegate setup for GetNewItems.
            If (Me.GetNewItemsOperationCompleted Is Nothing) Then
                Me.GetNewItemsOperationCompleted = AddressOf Me.OnGetNewItemsOperationCompleted
            End If
            ' The argument order must match the GetNewItems signature.
            Me.InvokeAsync("GetNewItems", New Object() {Username, Password, UserID}, Me.GetNewItemsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on completion of the async GetNewItems call.
        ''' </summary>
        Private Sub OnGetNewItemsOperationCompleted(ByVal arg As Object)
            ' If no subscriber is attached, the result is dropped.
            If (Not (Me.GetNewItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base class outcome in GetNewItemsCompletedEventArgs.
                RaiseEvent GetNewItemsCompleted(Me, New GetNewItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddNewsItem", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewsItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As <System.Xml.Serialization.XmlElementAttribute("AddNewsItemResult")> Integer
            ' Sends only the credentials and user id, with no item content. The server's Integer
            ' reply is the only thing returned.
            Dim results() As Object = Me.Invoke("AddNewsItem", New Object() {Username, Password, UserID})
            ' Nothing converts to 0 under CType, so a missing result reads as 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewsItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with Nothing as userState.
            Me.AddNewsItemAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewsItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' The AddNewsItem completion delegate is created once and reused.
            If (Me.AddNewsItemOperationCompleted Is Nothing) Then
                Me.AddNewsItemOperationCompleted = AddressOf Me.OnAddNewsItemOperationCompleted
            End If
            ' Three values in signature order, matching the synchronous AddNewsItem call.
            Me.InvokeAsync("AddNewsItem", New Object() {Username, Password, UserID}, Me.AddNewsItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async AddNewsItem call.
        ''' </summary>
        Private Sub OnAddNewsItemOperationCompleted(ByVal arg As Object)
            ' If nobody listens, the returned Integer is lost.
            If (Not (Me.AddNewsItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The boxed Integer stays in Results for the typed args to expose.
                RaiseEvent AddNewsItemCompleted(Me, New AddNewsItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteNewsItem", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteNewsItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As <System.Xml.Serialization.XmlElementAttribute("DeleteNewsItemResult")> String
            ' Deletes by RowID, with the same argument layout as DeleteQuoteType.
            Dim results() As Object = Me.Invoke("DeleteNewsItem", New Object() {Username, Password, UserID, RowID})
            ' Returns the string reply, or Nothing if it is absent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteNewsItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer)
            ' Forwards with Nothing as userState.
            Me.DeleteNewsItemAsync(Username, Password, UserID, RowID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteNewsItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer, ByVal userState As Object)
            ' Lazy delegate setup, cached in a field specific to DeleteNewsItem.
            If (Me.DeleteNewsItemOperationCompleted Is Nothing) Then
                Me.DeleteNewsItemOperationCompleted = AddressOf Me.OnDeleteNewsItemOperationCompleted
            End If
            ' Same four values, in the same order, as the synchronous DeleteNewsItem call.
            Me.InvokeAsync("DeleteNewsItem", New Object() {Username, Password, UserID, RowID}, Me.DeleteNewsItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the async delete completes.
        ''' </summary>
        Private Sub OnDeleteNewsItemOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the outcome, including any fault, is dropped.
            If (Not (Me.DeleteNewsItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the full outcome into DeleteNewsItemCompletedEventArgs unchanged.
                RaiseEvent DeleteNewsItemCompleted(Me, New DeleteNewsItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveNewsItems", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveNewsItems(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As <System.Xml.Serialization.XmlElementAttribute("SaveNewsItemsResult")> String
            ' The ds DataSet is written into the request body as XML, so its size drives the
            ' request size.
            Dim results() As Object = Me.Invoke("SaveNewsItems", New Object() {Username, Password, UserID, ds})
            ' Returns the string reply. A missing result becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveNewsItemsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards to the SaveNewsItemsAsync overload that takes a userState, passing Nothing
            ' for it.
            Me.SaveNewsItemsAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
    End Class
    
End Namespace
