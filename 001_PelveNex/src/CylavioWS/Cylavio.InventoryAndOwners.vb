' Turns the operations of a remote SOAP web service into ordinary methods on a
' SoapHttpClientProtocol subclass, covering inventory items, currency, contact subcategories,
' owner details and passwords. Most operations come in three parts: a blocking function that hands
' its arguments to the base class Invoke and casts the first returned element, two Async overloads
' that start the same request through InvokeAsync, and a private handler that turns the base
' class's completion data into that operation's typed completed event. Each async operation keeps
' its own delegate field, which is filled on first use and reused afterwards. The userState given
' to an async call comes back unchanged in the event arguments. Option Strict Off permits implicit
' narrowing and late binding in this partial class, and Option Explicit On still requires every
' variable to be declared.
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
        ''' The base class calls this when an InvokeAsync request for the GetInventory operation
        ''' finishes. It passes its completion data typed as Object, which is why the cast below is
        ''' needed.
        ''' </summary>
        Private Sub OnGetInventoryOperationCompleted(ByVal arg As Object)
            ' GetInventoryCompletedEvent is the hidden backing delegate that Visual Basic creates
            ' for the GetInventoryCompleted event. It is Nothing while no handler is attached, and
            ' in that case the result is dropped without any event arguments being built,
            ' including any error.
            If (Not (Me.GetInventoryCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException for anything other than
                ' InvokeCompletedEventArgs, so this handler may only be used as an InvokeAsync
                ' completion callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged, so the
                ' event is raised for failed and cancelled calls as well. Handlers need to look at
                ' Error and Cancelled before they use the result.
                RaiseEvent GetInventoryCompleted(Me, New GetInventoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteInventoryItem", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteInventoryItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryID As Integer) As String
            ' The name string must match this method's .NET name, because Invoke looks the method
            ' up by that name to read its SOAP attribute. The array must list the arguments in
            ' declaration order, because they are mapped by position onto the parameters that form
            ' the wrapped request element.
            Dim results() As Object = Me.Invoke("DeleteInventoryItem", New Object() {Username, Password, UserID, PropertyID, InventoryID})
            ' Index 0 holds the deserialized return value. A SOAP fault comes out of Invoke as an
            ' exception, so a string reaching this line means the service replied normally.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryID As Integer)
            ' Forwards a Nothing user state, so handlers cannot tell apart overlapping delete
            ' requests that were started through this overload.
            Me.DeleteInventoryItemAsync(Username, Password, UserID, PropertyID, InventoryID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryID As Integer, ByVal userState As Object)
            ' The completion delegate is created only on the first async call and then kept in a
            ' field, so every later call hands InvokeAsync the same delegate instance.
            If (Me.DeleteInventoryItemOperationCompleted Is Nothing) Then
                Me.DeleteInventoryItemOperationCompleted = AddressOf Me.OnDeleteInventoryItemOperationCompleted
            End If
            ' Returns without waiting for the reply. The reply later reaches the delegate above
            ' together with userState.
            Me.InvokeAsync("DeleteInventoryItem", New Object() {Username, Password, UserID, PropertyID, InventoryID}, Me.DeleteInventoryItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler follows the same steps as the GetInventory handler, but raises
        ''' DeleteInventoryItemCompleted, and only when a handler is subscribed.
        ''' </summary>
        Private Sub OnDeleteInventoryItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteInventoryItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the raw Results array, so the string reply sits at
                ' index 0 of that array, just as it does in the blocking call.
                RaiseEvent DeleteInventoryItemCompleted(Me, New DeleteInventoryItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveInventoryItem", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveInventoryItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal dsInventory As System.Data.DataSet, ByVal OwnerMode As Boolean) As String
            ' dsInventory is not checked here. Whatever the DataSet holds, including Nothing, goes
            ' to the XML serializer as the fifth element of the request, and the OwnerMode flag
            ' follows it.
            Dim results() As Object = Me.Invoke("SaveInventoryItem", New Object() {Username, Password, UserID, PropertyID, dsInventory, OwnerMode})
            ' The service answers a save with a string. The method returns that string untouched,
            ' so callers have to interpret its content themselves.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal dsInventory As System.Data.DataSet, ByVal OwnerMode As Boolean)
            ' Same as the overload below, with the user state left as Nothing.
            Me.SaveInventoryItemAsync(Username, Password, UserID, PropertyID, dsInventory, OwnerMode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal dsInventory As System.Data.DataSet, ByVal OwnerMode As Boolean, ByVal userState As Object)
            ' The delegate field is filled lazily, so the first async save also sets up the
            ' callback that later saves reuse.
            If (Me.SaveInventoryItemOperationCompleted Is Nothing) Then
                Me.SaveInventoryItemOperationCompleted = AddressOf Me.OnSaveInventoryItemOperationCompleted
            End If
            ' The DataSet reference is held in the argument array until the request is written, so
            ' changing dsInventory while the call is pending may affect what is sent.
            Me.InvokeAsync("SaveInventoryItem", New Object() {Username, Password, UserID, PropertyID, dsInventory, OwnerMode}, Me.SaveInventoryItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveInventoryItemOperationCompleted(ByVal arg As Object)
            ' When no handler is attached to SaveInventoryItemCompleted, the outcome of the save,
            ' including a failure, is never reported.
            If (Not (Me.SaveInventoryItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveInventoryItemCompleted(Me, New SaveInventoryItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebSaveInventoryItem", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebSaveInventoryItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryRowID As Integer, ByVal InventoryItem As String, ByVal MCComments As String, ByVal ItemOK As Integer, ByVal OwnerMode As Boolean) As String
            ' Unlike SaveInventoryItem, this sends one item as separate fields instead of a
            ' DataSet: the row id, the item text, MCComments and ItemOK as an Integer, followed by
            ' OwnerMode. All nine values must stay in this order.
            Dim results() As Object = Me.Invoke("WebSaveInventoryItem", New Object() {Username, Password, UserID, PropertyID, InventoryRowID, InventoryItem, MCComments, ItemOK, OwnerMode})
            ' A successful call returns the service's string reply, and a fault throws before
            ' reaching this line.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WebSaveInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryRowID As Integer, ByVal InventoryItem As String, ByVal MCComments As String, ByVal ItemOK As Integer, ByVal OwnerMode As Boolean)
            ' Forwards all nine arguments unchanged with a Nothing user state.
            Me.WebSaveInventoryItemAsync(Username, Password, UserID, PropertyID, InventoryRowID, InventoryItem, MCComments, ItemOK, OwnerMode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WebSaveInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryRowID As Integer, ByVal InventoryItem As String, ByVal MCComments As String, ByVal ItemOK As Integer, ByVal OwnerMode As Boolean, ByVal userState As Object)
            ' The WebSaveInventoryItem callback delegate is created once per proxy instance and
            ' reused by every later async call.
            If (Me.WebSaveInventoryItemOperationCompleted Is Nothing) Then
                Me.WebSaveInventoryItemOperationCompleted = AddressOf Me.OnWebSaveInventoryItemOperationCompleted
            End If
            ' The argument array has to match the blocking version element for element. Otherwise
            ' the async and sync paths would send different requests.
            Me.InvokeAsync("WebSaveInventoryItem", New Object() {Username, Password, UserID, PropertyID, InventoryRowID, InventoryItem, MCComments, ItemOK, OwnerMode}, Me.WebSaveInventoryItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebSaveInventoryItemOperationCompleted(ByVal arg As Object)
            ' Exits quietly if WebSaveInventoryItemCompleted has no subscribers.
            If (Not (Me.WebSaveInventoryItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebSaveInventoryItemCompleted(Me, New WebSaveInventoryItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddNewInventoryItem", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewInventoryItem(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryItem As String) As Integer
            ' This operation returns an Integer, not a status string. It takes only the item text
            ' in addition to the user and property ids.
            Dim results() As Object = Me.Invoke("AddNewInventoryItem", New Object() {Username, Password, UserID, PropertyID, InventoryItem})
            ' Under Visual Basic conversion rules, CType turns a Nothing element into 0, so a zero
            ' return looks the same as an empty reply.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNewInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryItem As String)
            ' Starts the add without a user state, so several pending adds cannot be matched to
            ' their results by state.
            Me.AddNewInventoryItemAsync(Username, Password, UserID, PropertyID, InventoryItem, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNewInventoryItemAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal InventoryItem As String, ByVal userState As Object)
            ' The AddNewInventoryItem callback is assigned once and kept for later calls.
            If (Me.AddNewInventoryItemOperationCompleted Is Nothing) Then
                Me.AddNewInventoryItemOperationCompleted = AddressOf Me.OnAddNewInventoryItemOperationCompleted
            End If
            ' The Integer result is not returned here; it arrives later as results(0) inside the
            ' completed event arguments.
            Me.InvokeAsync("AddNewInventoryItem", New Object() {Username, Password, UserID, PropertyID, InventoryItem}, Me.AddNewInventoryItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNewInventoryItemOperationCompleted(ByVal arg As Object)
            ' No event arguments are built unless AddNewInventoryItemCompleted has a handler.
            If (Not (Me.AddNewInventoryItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNewInventoryItemCompleted(Me, New AddNewInventoryItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBGetMCCCCurrency", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBGetMCCCCurrency(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' The second parameter is named password in lower case. In wrapped literal style a
            ' parameter's name becomes its element name on the wire, so renaming it would change
            ' the request the service receives.
            Dim results() As Object = Me.Invoke("WEBGetMCCCCurrency", New Object() {Username, password, MCUserID})
            ' CType of Nothing to DataSet yields Nothing, so callers must allow for a Nothing
            ' DataSet as well as an empty one.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WEBGetMCCCCurrencyAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer)
            ' Forwards with a Nothing user state.
            Me.WEBGetMCCCCurrencyAsync(Username, password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WEBGetMCCCCurrencyAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The WEBGetMCCCCurrency callback delegate is created on first use and reused
            ' afterwards.
            If (Me.WEBGetMCCCCurrencyOperationCompleted Is Nothing) Then
                Me.WEBGetMCCCCurrencyOperationCompleted = AddressOf Me.OnWEBGetMCCCCurrencyOperationCompleted
            End If
            ' The three arguments go out in the same order as in the blocking call.
            Me.InvokeAsync("WEBGetMCCCCurrency", New Object() {Username, password, MCUserID}, Me.WEBGetMCCCCurrencyOperationCompleted, userState)
        End Sub
        
        Private Sub OnWEBGetMCCCCurrencyOperationCompleted(ByVal arg As Object)
            ' Raises WEBGetMCCCCurrencyCompleted only when a handler is attached.
            If (Not (Me.WEBGetMCCCCurrencyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBGetMCCCCurrencyCompleted(Me, New WEBGetMCCCCurrencyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBSaveMCCCCurrency", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBSaveMCCCCurrency(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet) As String
            ' dst travels as a serialized DataSet keyed by MCUserID. The reply is a string.
            Dim results() As Object = Me.Invoke("WEBSaveMCCCCurrency", New Object() {Username, Password, MCUserID, dst})
            ' The string result is returned as received. A fault throws from Invoke instead.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WEBSaveMCCCCurrencyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet)
            ' Forwards with a Nothing user state.
            Me.WEBSaveMCCCCurrencyAsync(Username, Password, MCUserID, dst, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WEBSaveMCCCCurrencyAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet, ByVal userState As Object)
            ' Lazily wires the WEBSaveMCCCCurrency completion delegate.
            If (Me.WEBSaveMCCCCurrencyOperationCompleted Is Nothing) Then
                Me.WEBSaveMCCCCurrencyOperationCompleted = AddressOf Me.OnWEBSaveMCCCCurrencyOperationCompleted
            End If
            ' The dst reference stays in the argument array until the request is sent.
            Me.InvokeAsync("WEBSaveMCCCCurrency", New Object() {Username, Password, MCUserID, dst}, Me.WEBSaveMCCCCurrencyOperationCompleted, userState)
        End Sub
        
        Private Sub OnWEBSaveMCCCCurrencyOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to WEBSaveMCCCCurrencyCompleted, the save result is discarded.
            If (Not (Me.WEBSaveMCCCCurrencyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBSaveMCCCCurrencyCompleted(Me, New WEBSaveMCCCCurrencyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WebGetContactSubCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebGetContactSubCategories(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal ContactCategoryID As Integer) As System.Data.DataSet
            ' Besides the credentials and MCUserID, the request carries ContactCategoryID. Its
            ' lower-case password parameter name is part of the wire format, in the same way as
            ' for WEBGetMCCCCurrency.
            Dim results() As Object = Me.Invoke("WebGetContactSubCategories", New Object() {Username, password, MCUserID, ContactCategoryID})
            ' The cast yields Nothing when the service returns no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WebGetContactSubCategoriesAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal ContactCategoryID As Integer)
            ' Forwards with a Nothing user state.
            Me.WebGetContactSubCategoriesAsync(Username, password, MCUserID, ContactCategoryID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WebGetContactSubCategoriesAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal ContactCategoryID As Integer, ByVal userState As Object)
            ' The subcategory callback delegate is set once per proxy instance.
            If (Me.WebGetContactSubCategoriesOperationCompleted Is Nothing) Then
                Me.WebGetContactSubCategoriesOperationCompleted = AddressOf Me.OnWebGetContactSubCategoriesOperationCompleted
            End If
            ' The arguments are listed in declaration order to match the wrapped request element.
            Me.InvokeAsync("WebGetContactSubCategories", New Object() {Username, password, MCUserID, ContactCategoryID}, Me.WebGetContactSubCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebGetContactSubCategoriesOperationCompleted(ByVal arg As Object)
            ' Subcategory results are raised only when WebGetContactSubCategoriesCompleted has
            ' handlers.
            If (Not (Me.WebGetContactSubCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebGetContactSubCategoriesCompleted(Me, New WebGetContactSubCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerDetails(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Sends the credentials and MCUserID and expects a DataSet back. The lower-case
            ' password name is part of the element names.
            Dim results() As Object = Me.Invoke("GetOwnerDetails", New Object() {Username, password, MCUserID})
            ' The result may be Nothing, which callers must check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOwnerDetailsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer)
            ' Forwards with a Nothing user state.
            Me.GetOwnerDetailsAsync(Username, password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOwnerDetailsAsync(ByVal Username As String, ByVal password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            ' The GetOwnerDetails callback is created on first async use.
            If (Me.GetOwnerDetailsOperationCompleted Is Nothing) Then
                Me.GetOwnerDetailsOperationCompleted = AddressOf Me.OnGetOwnerDetailsOperationCompleted
            End If
            Me.InvokeAsync("GetOwnerDetails", New Object() {Username, password, MCUserID}, Me.GetOwnerDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerDetailsOperationCompleted(ByVal arg As Object)
            ' No handler means the owner details fetched asynchronously are dropped.
            If (Not (Me.GetOwnerDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwnerDetailsCompleted(Me, New GetOwnerDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DoesOwnerDetailConflict", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DoesOwnerDetailConflict(ByVal OwnerUserID As Integer, ByVal CheckField As String, ByVal CheckString As String) As Boolean
            ' This is the one operation here that sends no username or password. It sends only the
            ' owner id, the name of the field to check and the value to compare.
            Dim results() As Object = Me.Invoke("DoesOwnerDetailConflict", New Object() {OwnerUserID, CheckField, CheckString})
            ' Boolean result. Under Visual Basic rules a Nothing element would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DoesOwnerDetailConflictAsync(ByVal OwnerUserID As Integer, ByVal CheckField As String, ByVal CheckString As String)
            ' Forwards with a Nothing user state.
            Me.DoesOwnerDetailConflictAsync(OwnerUserID, CheckField, CheckString, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DoesOwnerDetailConflictAsync(ByVal OwnerUserID As Integer, ByVal CheckField As String, ByVal CheckString As String, ByVal userState As Object)
            ' The DoesOwnerDetailConflict callback delegate is assigned lazily and reused.
            If (Me.DoesOwnerDetailConflictOperationCompleted Is Nothing) Then
                Me.DoesOwnerDetailConflictOperationCompleted = AddressOf Me.OnDoesOwnerDetailConflictOperationCompleted
            End If
            ' The three arguments must stay in the order OwnerUserID, CheckField, CheckString.
            Me.InvokeAsync("DoesOwnerDetailConflict", New Object() {OwnerUserID, CheckField, CheckString}, Me.DoesOwnerDetailConflictOperationCompleted, userState)
        End Sub
        
        Private Sub OnDoesOwnerDetailConflictOperationCompleted(ByVal arg As Object)
            ' The conflict check result is reported only if DoesOwnerDetailConflictCompleted has
            ' handlers.
            If (Not (Me.DoesOwnerDetailConflictCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DoesOwnerDetailConflictCompleted(Me, New DoesOwnerDetailConflictCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/OwnerResetPassword", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OwnerResetPassword(ByVal Username As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal OwnerUserID As Integer) As String
            ' The old password takes the second position that other operations use for Password,
            ' and the new password and OwnerUserID follow it.
            Dim results() As Object = Me.Invoke("OwnerResetPassword", New Object() {Username, OldPassword, NewPassword, OwnerUserID})
            ' Returns the service's string reply for the reset.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OwnerResetPasswordAsync(ByVal Username As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal OwnerUserID As Integer)
            ' Forwards with a Nothing user state.
            Me.OwnerResetPasswordAsync(Username, OldPassword, NewPassword, OwnerUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OwnerResetPasswordAsync(ByVal Username As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal OwnerUserID As Integer, ByVal userState As Object)
            ' The OwnerResetPassword callback delegate is created once and reused.
            If (Me.OwnerResetPasswordOperationCompleted Is Nothing) Then
                Me.OwnerResetPasswordOperationCompleted = AddressOf Me.OnOwnerResetPasswordOperationCompleted
            End If
            ' Sends the same four values, in the same order, as the blocking call.
            Me.InvokeAsync("OwnerResetPassword", New Object() {Username, OldPassword, NewPassword, OwnerUserID}, Me.OwnerResetPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnOwnerResetPasswordOperationCompleted(ByVal arg As Object)
            ' The password reset outcome is delivered only to subscribed handlers.
            If (Not (Me.OwnerResetPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OwnerResetPasswordCompleted(Me, New OwnerResetPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCResetPassword", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCResetPassword(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal NewPassword As String) As String
            ' Unlike OwnerResetPassword, this signature takes no old password for the owner. It
            ' sends the caller's credentials and MCUserID, then the target OwnerUserID and the new
            ' password.
            Dim results() As Object = Me.Invoke("MCResetPassword", New Object() {Username, Password, MCUserID, OwnerUserID, NewPassword})
            ' Returns the service's string reply as received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MCResetPasswordAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal NewPassword As String)
            ' Forwards with a Nothing user state.
            Me.MCResetPasswordAsync(Username, Password, MCUserID, OwnerUserID, NewPassword, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MCResetPasswordAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal NewPassword As String, ByVal userState As Object)
            ' The MCResetPassword callback delegate is created on first use.
            If (Me.MCResetPasswordOperationCompleted Is Nothing) Then
                Me.MCResetPasswordOperationCompleted = AddressOf Me.OnMCResetPasswordOperationCompleted
            End If
            ' Arguments are in declaration order, with NewPassword last.
            Me.InvokeAsync("MCResetPassword", New Object() {Username, Password, MCUserID, OwnerUserID, NewPassword}, Me.MCResetPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCResetPasswordOperationCompleted(ByVal arg As Object)
            ' The reset result is raised only when MCResetPasswordCompleted has handlers.
            If (Not (Me.MCResetPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCResetPasswordCompleted(Me, New MCResetPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/MCRemoveOwner", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MCRemoveOwner(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer) As String
            ' Sends the caller's credentials, MCUserID and the OwnerUserID to remove. The reply is
            ' a string.
            Dim results() As Object = Me.Invoke("MCRemoveOwner", New Object() {Username, Password, MCUserID, OwnerUserID})
            ' A fault throws from Invoke; otherwise the string comes back unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MCRemoveOwnerAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer)
            ' Forwards with a Nothing user state.
            Me.MCRemoveOwnerAsync(Username, Password, MCUserID, OwnerUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MCRemoveOwnerAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal userState As Object)
            ' The MCRemoveOwner callback delegate is assigned lazily.
            If (Me.MCRemoveOwnerOperationCompleted Is Nothing) Then
                Me.MCRemoveOwnerOperationCompleted = AddressOf Me.OnMCRemoveOwnerOperationCompleted
            End If
            ' The four arguments keep the order of the blocking call.
            Me.InvokeAsync("MCRemoveOwner", New Object() {Username, Password, MCUserID, OwnerUserID}, Me.MCRemoveOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnMCRemoveOwnerOperationCompleted(ByVal arg As Object)
            ' The removal result is dropped unless MCRemoveOwnerCompleted has subscribers.
            If (Not (Me.MCRemoveOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MCRemoveOwnerCompleted(Me, New MCRemoveOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveMCOwnerDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveMCOwnerDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet) As String
            ' dst carries the owner details as a serialized DataSet for the given MCUserID,
            ' following the credentials.
            Dim results() As Object = Me.Invoke("SaveMCOwnerDetails", New Object() {Username, Password, MCUserID, dst})
            ' Returns the service's string reply for the save.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveMCOwnerDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dst As System.Data.DataSet)
            ' Hands the same four values on with a Nothing user state.
            Me.SaveMCOwnerDetailsAsync(Username, Password, MCUserID, dst, Nothing)
        End Sub
        
    End Class
    
End Namespace
