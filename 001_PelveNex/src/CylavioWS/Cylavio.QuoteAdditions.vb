' Wraps remote SOAP operations on quote additions and their property links as client methods, each
' offered as a blocking call and as an event-based asynchronous pair. A blocking method packs its
' arguments into an object array, passes it to the inherited Invoke, and casts element 0 of the
' returned array to its declared return type. Each full Async overload creates a completion
' callback on first use, stores it in a per-operation field, and calls InvokeAsync. When the reply
' or a failure arrives, that callback wraps the InvokeCompletedEventArgs in an operation-specific
' event-args object and raises the matching Completed event. The shorter Async overloads only
' forward with a Nothing user state.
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
        ''' Completion callback for the SaveQuoteAdditions_Property operation. arg is typed Object
        ''' because InvokeAsync takes a SendOrPostCallback, whose single parameter is Object.
        ''' </summary>
        Private Sub OnSaveQuoteAdditions_PropertyOperationCompleted(ByVal arg As Object)
            ' VB exposes an event's hidden backing delegate as <EventName>Event. It stays Nothing
            ' while no handler is attached, so the event-args object is only built when something
            ' is listening.
            If (Not (Me.SaveQuoteAdditions_PropertyCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds.
                ' Wiring this method to any other caller that passes a different object would
                ' throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. On the
                ' asynchronous path a server fault arrives in Error instead of being thrown, so
                ' handlers must check Error and Cancelled before reading the result.
                RaiseEvent SaveQuoteAdditions_PropertyCompleted(Me, New SaveQuoteAdditions_PropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is the SOAPAction header. With Literal use and Wrapped style, the
        ''' arguments travel as child elements of a GetQuoteAdditions element in the given
        ''' namespace. Those elements are named after the parameters, so renaming a parameter
        ''' changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQuoteAdditions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuoteAdditions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QA_ID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' Invoke blocks this thread until the response arrives and throws a SoapException if
            ' the server returns a fault. It serializes the array by position against this
            ' method's signature, so the order must stay Username, Password, UserID, QA_ID,
            ' PropertyID.
            Dim results() As Object = Me.Invoke("GetQuoteAdditions", New Object() {Username, Password, UserID, QA_ID, PropertyID})
            ' Element 0 of the results holds the return value. The other elements would only hold
            ' ByRef or out values, and this signature has none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload. The Completed event will report UserState as Nothing, so two of
        ''' these calls in flight at once cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub GetQuoteAdditionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QA_ID As Integer, ByVal PropertyID As Integer)
            Me.GetQuoteAdditionsAsync(Username, Password, UserID, QA_ID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the outcome arrives later through GetQuoteAdditionsCompleted. userState
        ''' is not sent to the server but is handed back unchanged as the event's UserState, which
        ''' lets a caller match overlapping requests to their replies.
        ''' </summary>
        Public Overloads Sub GetQuoteAdditionsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal QA_ID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            ' The callback field is filled on the first asynchronous call and kept, so every later
            ' call reuses the same delegate instead of allocating a new one.
            If (Me.GetQuoteAdditionsOperationCompleted Is Nothing) Then
                Me.GetQuoteAdditionsOperationCompleted = AddressOf Me.OnGetQuoteAdditionsOperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context and posts the callback
            ' through it. In a UI application, the Completed event is therefore raised on the
            ' thread that started the call.
            Me.InvokeAsync("GetQuoteAdditions", New Object() {Username, Password, UserID, QA_ID, PropertyID}, Me.GetQuoteAdditionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers GetQuoteAdditions replies. Here the forwarded results array carries the DataSet
        ''' in element 0.
        ''' </summary>
        Private Sub OnGetQuoteAdditionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQuoteAdditionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed rather than element 0 alone, so the event-args
                ' class decides how the DataSet is read out.
                RaiseEvent GetQuoteAdditionsCompleted(Me, New GetQuoteAdditionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as GetQuoteAdditions, but under a GetQuoteAdditionsForFilter
        ''' wrapper element with three child elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetQuoteAdditionsForFilter", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQuoteAdditionsForFilter(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Only the credentials and UserID are sent; no quote-addition or property identifier
            ' narrows the request here, unlike GetQuoteAdditions.
            Dim results() As Object = Me.Invoke("GetQuoteAdditionsForFilter", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, so handlers of GetQuoteAdditionsForFilterCompleted
        ''' see UserState as Nothing.
        ''' </summary>
        Public Overloads Sub GetQuoteAdditionsForFilterAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetQuoteAdditionsForFilterAsync(Username, Password, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own callback field, separate from GetQuoteAdditions, so the two operations
        ''' raise different Completed events even when both are pending at once.
        ''' </summary>
        Public Overloads Sub GetQuoteAdditionsForFilterAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetQuoteAdditionsForFilterOperationCompleted Is Nothing) Then
                Me.GetQuoteAdditionsForFilterOperationCompleted = AddressOf Me.OnGetQuoteAdditionsForFilterOperationCompleted
            End If
            ' The three-element array must match the order used by the blocking
            ' GetQuoteAdditionsForFilter, because both are serialized against that method's
            ' signature.
            Me.InvokeAsync("GetQuoteAdditionsForFilter", New Object() {Username, Password, UserID}, Me.GetQuoteAdditionsForFilterOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQuoteAdditionsForFilterOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the reply is received and dropped without building any
            ' event-args object.
            If (Not (Me.GetQuoteAdditionsForFilterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQuoteAdditionsForFilterCompleted(Me, New GetQuoteAdditionsForFilterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' QuoteAdditionCodeExists sends no Username or Password, only MCUserID and ItemCode, so
        ''' its wrapper element has two children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/QuoteAdditionCodeExists", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QuoteAdditionCodeExists(ByVal MCUserID As Integer, ByVal ItemCode As String) As Boolean
            ' Blocks until the server answers; a transport error or SOAP fault surfaces here as an
            ' exception rather than as a false result.
            Dim results() As Object = Me.Invoke("QuoteAdditionCodeExists", New Object() {MCUserID, ItemCode})
            ' With Option Strict Off, CType unboxes the deserialized Boolean. A Nothing in element
            ' 0 would convert to False rather than raise an error.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub QuoteAdditionCodeExistsAsync(ByVal MCUserID As Integer, ByVal ItemCode As String)
            Me.QuoteAdditionCodeExistsAsync(MCUserID, ItemCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pairs with QuoteAdditionCodeExistsCompleted. A caller checking several codes at once can
        ''' pass each code as userState to tell the replies apart.
        ''' </summary>
        Public Overloads Sub QuoteAdditionCodeExistsAsync(ByVal MCUserID As Integer, ByVal ItemCode As String, ByVal userState As Object)
            If (Me.QuoteAdditionCodeExistsOperationCompleted Is Nothing) Then
                Me.QuoteAdditionCodeExistsOperationCompleted = AddressOf Me.OnQuoteAdditionCodeExistsOperationCompleted
            End If
            ' Only MCUserID and ItemCode go into the array; userState travels beside it and never
            ' reaches the server.
            Me.InvokeAsync("QuoteAdditionCodeExists", New Object() {MCUserID, ItemCode}, Me.QuoteAdditionCodeExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnQuoteAdditionCodeExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.QuoteAdditionCodeExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled come from the asynchronous infrastructure, not from the
                ' server's Boolean, so a failed call still raises this event.
                RaiseEvent QuoteAdditionCodeExistsCompleted(Me, New QuoteAdditionCodeExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddQuoteAddition sends the code and description together with credentials and MCUserID.
        ''' The reply is read as an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddQuoteAddition", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ItemCode As String, ByVal ItemDescription As String) As Integer
            ' Five values in signature order: Username, Password, MCUserID, ItemCode,
            ' ItemDescription. ItemCode and ItemDescription are both strings, so swapping them
            ' would compile but send each under the other element name.
            Dim results() As Object = Me.Invoke("AddQuoteAddition", New Object() {Username, Password, MCUserID, ItemCode, ItemDescription})
            ' CType unboxes the deserialized Integer; under Option Strict Off a Nothing here would
            ' become 0 rather than throw.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AddQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ItemCode As String, ByVal ItemDescription As String)
            Me.AddQuoteAdditionAsync(Username, Password, MCUserID, ItemCode, ItemDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' The reply reaches handlers of AddQuoteAdditionCompleted; the Integer sits in element 0
        ''' of the forwarded results.
        ''' </summary>
        Public Overloads Sub AddQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ItemCode As String, ByVal ItemDescription As String, ByVal userState As Object)
            If (Me.AddQuoteAdditionOperationCompleted Is Nothing) Then
                Me.AddQuoteAdditionOperationCompleted = AddressOf Me.OnAddQuoteAdditionOperationCompleted
            End If
            ' The array mirrors the blocking call's argument order exactly, since InvokeAsync
            ' serializes it against the AddQuoteAddition signature.
            Me.InvokeAsync("AddQuoteAddition", New Object() {Username, Password, MCUserID, ItemCode, ItemDescription}, Me.AddQuoteAdditionOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddQuoteAdditionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddQuoteAdditionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddQuoteAdditionCompleted(Me, New AddQuoteAdditionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteQuoteAddition identifies the row by QA_ID and returns the server's reply as a
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteQuoteAddition", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer) As String
            Dim results() As Object = Me.Invoke("DeleteQuoteAddition", New Object() {Username, Password, MCUserID, QA_ID})
            ' The String passes through as deserialized; a missing or nil return element leaves
            ' Nothing, which callers comparing text must allow for.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer)
            Me.DeleteQuoteAdditionAsync(Username, Password, MCUserID, QA_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Results and faults both arrive through DeleteQuoteAdditionCompleted, never as an
        ''' exception from this method.
        ''' </summary>
        Public Overloads Sub DeleteQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QA_ID As Integer, ByVal userState As Object)
            If (Me.DeleteQuoteAdditionOperationCompleted Is Nothing) Then
                Me.DeleteQuoteAdditionOperationCompleted = AddressOf Me.OnDeleteQuoteAdditionOperationCompleted
            End If
            Me.InvokeAsync("DeleteQuoteAddition", New Object() {Username, Password, MCUserID, QA_ID}, Me.DeleteQuoteAdditionOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteQuoteAdditionOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteQuoteAdditionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteQuoteAdditionCompleted(Me, New DeleteQuoteAdditionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dsSelectedProperties is written into the request by the DataSet's own XML serialization,
        ''' which includes its schema and rows, so the request grows with the number of rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/QASaveSelectedProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QASaveSelectedProperties(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSelectedProperties As System.Data.DataSet) As String
            ' The DataSet is passed as-is in the array, and serialization reads it while Invoke
            ' runs. Changes made to it from another thread during the call could change what is
            ' sent.
            Dim results() As Object = Me.Invoke("QASaveSelectedProperties", New Object() {Username, Password, MCUserID, dsSelectedProperties})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QASaveSelectedPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSelectedProperties As System.Data.DataSet)
            Me.QASaveSelectedPropertiesAsync(Username, Password, MCUserID, dsSelectedProperties, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same DataSet reference goes to InvokeAsync, so it should not be modified until
        ''' QASaveSelectedPropertiesCompleted has been raised.
        ''' </summary>
        Public Overloads Sub QASaveSelectedPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsSelectedProperties As System.Data.DataSet, ByVal userState As Object)
            If (Me.QASaveSelectedPropertiesOperationCompleted Is Nothing) Then
                Me.QASaveSelectedPropertiesOperationCompleted = AddressOf Me.OnQASaveSelectedPropertiesOperationCompleted
            End If
            Me.InvokeAsync("QASaveSelectedProperties", New Object() {Username, Password, MCUserID, dsSelectedProperties}, Me.QASaveSelectedPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnQASaveSelectedPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.QASaveSelectedPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QASaveSelectedPropertiesCompleted(Me, New QASaveSelectedPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SaveQuoteAdditions follows the same shape as QASaveSelectedProperties: credentials,
        ''' MCUserID and a DataSet, with a String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveQuoteAdditions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuoteAdditions(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsQA As System.Data.DataSet) As String
            ' dsQA is the fourth element; moving it would send the DataSet under another
            ' parameter's element name.
            Dim results() As Object = Me.Invoke("SaveQuoteAdditions", New Object() {Username, Password, MCUserID, dsQA})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveQuoteAdditionsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsQA As System.Data.DataSet)
            Me.SaveQuoteAdditionsAsync(Username, Password, MCUserID, dsQA, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares no callback field with the singular SaveQuoteAddition operation, so the two save
        ''' calls raise separate Completed events.
        ''' </summary>
        Public Overloads Sub SaveQuoteAdditionsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsQA As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveQuoteAdditionsOperationCompleted Is Nothing) Then
                Me.SaveQuoteAdditionsOperationCompleted = AddressOf Me.OnSaveQuoteAdditionsOperationCompleted
            End If
            Me.InvokeAsync("SaveQuoteAdditions", New Object() {Username, Password, MCUserID, dsQA}, Me.SaveQuoteAdditionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveQuoteAdditionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveQuoteAdditionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveQuoteAdditionsCompleted(Me, New SaveQuoteAdditionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' QAAddSelectedProperty links a property to a quote addition; both identifiers travel as
        ''' integer elements after MCUserID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/QAAddSelectedProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QAAddSelectedProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal QuoteAdditionID As Integer) As String
            ' PropertyID comes before QuoteAdditionID. Both are Integer, so swapping them in the
            ' array still compiles and runs but sends, say, PropertyID 7 as QuoteAdditionID 7.
            Dim results() As Object = Me.Invoke("QAAddSelectedProperty", New Object() {Username, Password, MCUserID, PropertyID, QuoteAdditionID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QAAddSelectedPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal QuoteAdditionID As Integer)
            Me.QAAddSelectedPropertyAsync(Username, Password, MCUserID, PropertyID, QuoteAdditionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back as UserState in QAAddSelectedPropertyCompleted, for example the
        ''' property row being linked.
        ''' </summary>
        Public Overloads Sub QAAddSelectedPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal QuoteAdditionID As Integer, ByVal userState As Object)
            If (Me.QAAddSelectedPropertyOperationCompleted Is Nothing) Then
                Me.QAAddSelectedPropertyOperationCompleted = AddressOf Me.OnQAAddSelectedPropertyOperationCompleted
            End If
            Me.InvokeAsync("QAAddSelectedProperty", New Object() {Username, Password, MCUserID, PropertyID, QuoteAdditionID}, Me.QAAddSelectedPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnQAAddSelectedPropertyOperationCompleted(ByVal arg As Object)
            If (Not (Me.QAAddSelectedPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QAAddSelectedPropertyCompleted(Me, New QAAddSelectedPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' QADeleteSelectedProperty takes an ID and a PropertyID, both Integer, and returns a
        ''' String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/QADeleteSelectedProperty", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QADeleteSelectedProperty(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ID As Integer, ByVal PropertyID As Integer) As String
            ' ID must stay fourth and PropertyID fifth; because both are Integer, a transposition
            ' would not be caught by the compiler.
            Dim results() As Object = Me.Invoke("QADeleteSelectedProperty", New Object() {Username, Password, MCUserID, ID, PropertyID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QADeleteSelectedPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ID As Integer, ByVal PropertyID As Integer)
            Me.QADeleteSelectedPropertyAsync(Username, Password, MCUserID, ID, PropertyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached callback routes the reply to QADeleteSelectedPropertyCompleted; without
        ''' handlers the reply is discarded.
        ''' </summary>
        Public Overloads Sub QADeleteSelectedPropertyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.QADeleteSelectedPropertyOperationCompleted Is Nothing) Then
                Me.QADeleteSelectedPropertyOperationCompleted = AddressOf Me.OnQADeleteSelectedPropertyOperationCompleted
            End If
            Me.InvokeAsync("QADeleteSelectedProperty", New Object() {Username, Password, MCUserID, ID, PropertyID}, Me.QADeleteSelectedPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnQADeleteSelectedPropertyOperationCompleted(ByVal arg As Object)
            If (Not (Me.QADeleteSelectedPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QADeleteSelectedPropertyCompleted(Me, New QADeleteSelectedPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SaveQuoteAddition sends 24 arguments covering an item's code, tax flags, visibility, fee
        ''' kinds and amounts, minimum charge, split percentages and two further flags. All of them
        ''' become child elements named after these parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveQuoteAddition", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveQuoteAddition(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QuoteAdditionID As Integer, ByVal ItemCode As String, ByVal ApplyToAllProperties As Boolean, ByVal ChargeTax1 As Boolean, ByVal ChargeTax2 As Boolean, ByVal ChargeTax3 As Boolean, ByVal ShowInCart As Boolean, ByVal AllowOwnerToAddItem As Boolean, ByVal ItemDescription As String, ByVal FlatFee As Boolean, ByVal FlatFeeAmountMC As Decimal, ByVal DailyFee As Boolean, ByVal DailyFeeAmountMC As Decimal, ByVal PercentageFee As Boolean, ByVal PercentageFeeAmount As Decimal, ByVal Mandatory As Boolean, ByVal MinimumChargeMC As Decimal, ByVal PercentOfFeeToMConMCBooking As Integer, ByVal PercentOfFeeToMConOwnerBooking As Integer, ByVal IsDiscountCode As Boolean, ByVal RentalGuardian As Boolean) As String
            ' Position n in this array is serialized as parameter n of the signature.
            ' FlatFeeAmountMC at 14 and DailyFeeAmountMC at 16 are both Decimal, and so are
            ' PercentageFeeAmount at 18 and MinimumChargeMC at 20, so transposing any pair would
            ' go unnoticed by the compiler.
            Dim results() As Object = Me.Invoke("SaveQuoteAddition", New Object() {Username, Password, MCUserID, QuoteAdditionID, ItemCode, ApplyToAllProperties, ChargeTax1, ChargeTax2, ChargeTax3, ShowInCart, AllowOwnerToAddItem, ItemDescription, FlatFee, FlatFeeAmountMC, DailyFee, DailyFeeAmountMC, PercentageFee, PercentageFeeAmount, Mandatory, MinimumChargeMC, PercentOfFeeToMConMCBooking, PercentOfFeeToMConOwnerBooking, IsDiscountCode, RentalGuardian})
            ' The String reply comes straight from element 0, with no parsing on the client side.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QuoteAdditionID As Integer, ByVal ItemCode As String, ByVal ApplyToAllProperties As Boolean, ByVal ChargeTax1 As Boolean, ByVal ChargeTax2 As Boolean, ByVal ChargeTax3 As Boolean, ByVal ShowInCart As Boolean, ByVal AllowOwnerToAddItem As Boolean, ByVal ItemDescription As String, ByVal FlatFee As Boolean, ByVal FlatFeeAmountMC As Decimal, ByVal DailyFee As Boolean, ByVal DailyFeeAmountMC As Decimal, ByVal PercentageFee As Boolean, ByVal PercentageFeeAmount As Decimal, ByVal Mandatory As Boolean, ByVal MinimumChargeMC As Decimal, ByVal PercentOfFeeToMConMCBooking As Integer, ByVal PercentOfFeeToMConOwnerBooking As Integer, ByVal IsDiscountCode As Boolean, ByVal RentalGuardian As Boolean)
            ' Supplies Nothing as the 25th argument, the userState, so UserState reads Nothing in
            ' SaveQuoteAdditionCompleted.
            Me.SaveQuoteAdditionAsync(Username, Password, MCUserID, QuoteAdditionID, ItemCode, ApplyToAllProperties, ChargeTax1, ChargeTax2, ChargeTax3, ShowInCart, AllowOwnerToAddItem, ItemDescription, FlatFee, FlatFeeAmountMC, DailyFee, DailyFeeAmountMC, PercentageFee, PercentageFeeAmount, Mandatory, MinimumChargeMC, PercentOfFeeToMConMCBooking, PercentOfFeeToMConOwnerBooking, IsDiscountCode, RentalGuardian, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is an extra trailing parameter and is not part of the 24 values sent to the
        ''' server.
        ''' </summary>
        Public Overloads Sub SaveQuoteAdditionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal QuoteAdditionID As Integer, ByVal ItemCode As String, ByVal ApplyToAllProperties As Boolean, ByVal ChargeTax1 As Boolean, ByVal ChargeTax2 As Boolean, ByVal ChargeTax3 As Boolean, ByVal ShowInCart As Boolean, ByVal AllowOwnerToAddItem As Boolean, ByVal ItemDescription As String, ByVal FlatFee As Boolean, ByVal FlatFeeAmountMC As Decimal, ByVal DailyFee As Boolean, ByVal DailyFeeAmountMC As Decimal, ByVal PercentageFee As Boolean, ByVal PercentageFeeAmount As Decimal, ByVal Mandatory As Boolean, ByVal MinimumChargeMC As Decimal, ByVal PercentOfFeeToMConMCBooking As Integer, ByVal PercentOfFeeToMConOwnerBooking As Integer, ByVal IsDiscountCode As Boolean, ByVal RentalGuardian As Boolean, ByVal userState As Object)
            If (Me.SaveQuoteAdditionOperationCompleted Is Nothing) Then
                Me.SaveQuoteAdditionOperationCompleted = AddressOf Me.OnSaveQuoteAdditionOperationCompleted
            End If
            ' The array must list the same 24 values in the same order as the blocking
            ' SaveQuoteAddition; userState stays outside it.
            Me.InvokeAsync("SaveQuoteAddition", New Object() {Username, Password, MCUserID, QuoteAdditionID, ItemCode, ApplyToAllProperties, ChargeTax1, ChargeTax2, ChargeTax3, ShowInCart, AllowOwnerToAddItem, ItemDescription, FlatFee, FlatFeeAmountMC, DailyFee, DailyFeeAmountMC, PercentageFee, PercentageFeeAmount, Mandatory, MinimumChargeMC, PercentOfFeeToMConMCBooking, PercentOfFeeToMConOwnerBooking, IsDiscountCode, RentalGuardian}, Me.SaveQuoteAdditionOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveQuoteAdditionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveQuoteAdditionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded so handlers can separate a failed or cancelled
                ' save from a String reply.
                RaiseEvent SaveQuoteAdditionCompleted(Me, New SaveQuoteAdditionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other operations, the reply is read into a
        ''' StrucGetBookedQuoteAdditionsForBooking, which the XML serializer fills from the response
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBookedQuoteAdditionsForBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBookedQuoteAdditionsForBooking(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As StrucGetBookedQuoteAdditionsForBooking
            ' Sends credentials, MCUserID, PropertyID and BookingID in that order; all three
            ' identifiers are Integer, so their order is not checked by the compiler.
            Dim results() As Object = Me.Invoke("GetBookedQuoteAdditionsForBooking", New Object() {Username, Password, MCUserID, PropertyID, BookingID})
            ' A missing or nil return element would leave the result as Nothing, so callers should
            ' test it before reading its members.
            Return CType(results(0),StrucGetBookedQuoteAdditionsForBooking)
        End Function
        
        Public Overloads Sub GetBookedQuoteAdditionsForBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            Me.GetBookedQuoteAdditionsForBookingAsync(Username, Password, MCUserID, PropertyID, BookingID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other operations, this returns immediately; its outcome comes through the
        ''' callback cached below, with userState passed back unchanged.
        ''' </summary>
        Public Overloads Sub GetBookedQuoteAdditionsForBookingAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetBookedQuoteAdditionsForBookingOperationCompleted Is Nothing) Then
                Me.GetBookedQuoteAdditionsForBookingOperationCompleted = AddressOf Me.OnGetBookedQuoteAdditionsForBookingOperationCompleted
            End If
            ' Same five values in the same order as the blocking
            ' GetBookedQuoteAdditionsForBooking, plus the cached callback and userState.
            Me.InvokeAsync("GetBookedQuoteAdditionsForBooking", New Object() {Username, Password, MCUserID, PropertyID, BookingID}, Me.GetBookedQuoteAdditionsForBookingOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
