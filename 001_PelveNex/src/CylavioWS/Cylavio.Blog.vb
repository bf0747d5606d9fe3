' Client proxy methods that send blog and guest-review operations as document/literal SOAP calls
' through the inherited SoapHttpClientProtocol plumbing. Each operation uses one pattern. A
' blocking function packs its arguments into an object array for Invoke and casts the first
' returned element. A short Async overload forwards with a Nothing user state. A full Async
' overload caches a completion callback in a per-operation field and passes the same argument
' array to InvokeAsync. A private On...Completed handler turns the InvokeCompletedEventArgs into a
' typed event. Option Strict Off lets each CType from Object use runtime conversion.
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
        ''' Completion handler for the plural SaveGuestReviews operation. InvokeAsync calls it with
        ''' its event data typed only as Object, so the cast below is needed before the results,
        ''' error, cancellation flag and user state can be copied into the typed event arguments.
        ''' </summary>
        Private Sub OnSaveGuestReviewsOperationCompleted(ByVal arg As Object)
            ' SaveGuestReviewsCompletedEvent is the hidden delegate field that Visual Basic
            ' generates for the SaveGuestReviewsCompleted event. When no handler is attached it is
            ' Nothing, so no event args are built and the finished call's outcome is dropped
            ' without notice.
            If (Not (Me.SaveGuestReviewsCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException for any argument that is not
                ' InvokeCompletedEventArgs, so this handler only works as an InvokeAsync callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on unchanged, not just element 0. A handler
                ' should check Error and Cancelled before reading any result, because a failed or
                ' cancelled call still raises this event.
                RaiseEvent SaveGuestReviewsCompleted(Me, New SaveGuestReviewsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveGuestReview", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveGuestReview(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ReviewID As Integer, ByVal PropertyID As Integer, ByVal OriginalPropertyID As Integer, ByVal GuestName As String, ByVal GuestEmail As String, ByVal ReviewDate As Date, ByVal StarRating As Integer, ByVal Review As String, ByVal Approved As Boolean, ByVal ShowGuestName As Boolean) As String
            ' Invoke finds the operation by the name given, serializes the array as the wrapped
            ' request, and blocks until the response arrives. A SOAP fault from the service
            ' surfaces here as a thrown SoapException. Arguments are matched to the method's
            ' parameters by position, so adding or reordering a parameter means updating this
            ' array in the same order.
            Dim results() As Object = Me.Invoke("SaveGuestReview", New Object() {Username, Password, UserID, ReviewID, PropertyID, OriginalPropertyID, GuestName, GuestEmail, ReviewDate, StarRating, Review, Approved, ShowGuestName})
            ' Element 0 holds the operation's return value, and any later elements are ignored. If
            ' the response carries no value, the String result is Nothing rather than an error.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveGuestReviewAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ReviewID As Integer, ByVal PropertyID As Integer, ByVal OriginalPropertyID As Integer, ByVal GuestName As String, ByVal GuestEmail As String, ByVal ReviewDate As Date, ByVal StarRating As Integer, ByVal Review As String, ByVal Approved As Boolean, ByVal ShowGuestName As Boolean)
            ' Forwards with Nothing as the user state. Completion events from calls made this way
            ' cannot be told apart by UserState, so pass a distinct state object to the full
            ' overload when several SaveGuestReview calls may be pending at once.
            Me.SaveGuestReviewAsync(Username, Password, UserID, ReviewID, PropertyID, OriginalPropertyID, GuestName, GuestEmail, ReviewDate, StarRating, Review, Approved, ShowGuestName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveGuestReviewAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ReviewID As Integer, ByVal PropertyID As Integer, ByVal OriginalPropertyID As Integer, ByVal GuestName As String, ByVal GuestEmail As String, ByVal ReviewDate As Date, ByVal StarRating As Integer, ByVal Review As String, ByVal Approved As Boolean, ByVal ShowGuestName As Boolean, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and kept in the
            ' field for all later calls. For example, the first call finds Nothing and assigns it,
            ' and a second call skips the assignment and reuses the same delegate.
            If (Me.SaveGuestReviewOperationCompleted Is Nothing) Then
                Me.SaveGuestReviewOperationCompleted = AddressOf Me.OnSaveGuestReviewOperationCompleted
            End If
            ' InvokeAsync returns at once. When the request completes, fails or is cancelled, it
            ' calls the cached callback and hands the user state back inside
            ' InvokeCompletedEventArgs. The argument array must match the one in SaveGuestReview
            ' exactly, since both send the same SOAP operation.
            Me.InvokeAsync("SaveGuestReview", New Object() {Username, Password, UserID, ReviewID, PropertyID, OriginalPropertyID, GuestName, GuestEmail, ReviewDate, StarRating, Review, Approved, ShowGuestName}, Me.SaveGuestReviewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous SaveGuestReview finishes. Service exceptions are not thrown
        ''' here; they reach subscribers only through the Error property of the event args.
        ''' </summary>
        Private Sub OnSaveGuestReviewOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the handler returns without reading the argument at all.
            If (Not (Me.SaveGuestReviewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state supplied to SaveGuestReviewAsync comes back here, which is how a
                ' subscriber matches this event to the call that started it.
                RaiseEvent SaveGuestReviewCompleted(Me, New SaveGuestReviewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBlogCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBlogCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Only the credentials and UserID are sent. The response body is deserialized by the
            ' XML serializer into a DataSet, so the service must return XML that a DataSet can
            ' read.
            Dim results() As Object = Me.Invoke("GetBlogCategories", New Object() {Username, Password, UserID})
            ' CType on a reference type does not copy, so the caller gets the DataSet instance
            ' that Invoke deserialized. If the response has no value, the result is Nothing, so
            ' callers should check before using its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBlogCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing user state, so overlapping GetBlogCategoriesAsync calls
            ' cannot be matched to their completion events.
            Me.GetBlogCategoriesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBlogCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate. Because the check and the
            ' assignment are separate steps, two threads starting the first call together may each
            ' assign a delegate, but both point to the same handler.
            If (Me.GetBlogCategoriesOperationCompleted Is Nothing) Then
                Me.GetBlogCategoriesOperationCompleted = AddressOf Me.OnGetBlogCategoriesOperationCompleted
            End If
            ' The array here must keep the same order as in GetBlogCategories: Username, Password,
            ' UserID.
            Me.InvokeAsync("GetBlogCategories", New Object() {Username, Password, UserID}, Me.GetBlogCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBlogCategoriesOperationCompleted(ByVal arg As Object)
            ' The DataSet result reaches subscribers only through the typed event args, and only
            ' when at least one handler is attached to GetBlogCategoriesCompleted.
            If (Not (Me.GetBlogCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBlogCategoriesCompleted(Me, New GetBlogCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/BlogCategoryContainEntries", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BlogCategoryContainEntries(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer) As Boolean
            ' Sends the category identifier along with the credentials and blocks for a single
            ' Boolean answer from the service.
            Dim results() As Object = Me.Invoke("BlogCategoryContainEntries", New Object() {Username, Password, UserID, CategoryID})
            ' Under Option Strict Off this CType uses runtime conversion, so a response with no
            ' value becomes False instead of throwing. A caller cannot tell an absent answer from
            ' a real False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BlogCategoryContainEntriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer)
            ' Forwards with Nothing as the user state, in the same way as every other short Async
            ' overload in the class.
            Me.BlogCategoryContainEntriesAsync(Username, Password, UserID, CategoryID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BlogCategoryContainEntriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer, ByVal userState As Object)
            ' Each operation has its own callback field, so BlogCategoryContainEntries completions
            ' never go to another operation's handler.
            If (Me.BlogCategoryContainEntriesOperationCompleted Is Nothing) Then
                Me.BlogCategoryContainEntriesOperationCompleted = AddressOf Me.OnBlogCategoryContainEntriesOperationCompleted
            End If
            ' The four values are sent in the same order as in the synchronous
            ' BlogCategoryContainEntries, which the positional matching requires.
            Me.InvokeAsync("BlogCategoryContainEntries", New Object() {Username, Password, UserID, CategoryID}, Me.BlogCategoryContainEntriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnBlogCategoryContainEntriesOperationCompleted(ByVal arg As Object)
            ' No subscriber means the Boolean result of the asynchronous call is discarded.
            If (Not (Me.BlogCategoryContainEntriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BlogCategoryContainEntriesCompleted(Me, New BlogCategoryContainEntriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteBlogCategory", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBlogCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer) As String
            ' Sends the identifier of the category to remove and returns whatever String the
            ' service puts in the response.
            Dim results() As Object = Me.Invoke("DeleteBlogCategory", New Object() {Username, Password, UserID, CategoryID})
            ' The String is returned as received, and Nothing if the response carries no value.
            ' The code attaches no meaning to its content.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteBlogCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer)
            ' Passing Nothing here means a completion handler sees a Nothing UserState for this
            ' call.
            Me.DeleteBlogCategoryAsync(Username, Password, UserID, CategoryID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteBlogCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer, ByVal userState As Object)
            ' The delegate is cached so that repeated DeleteBlogCategoryAsync calls share one
            ' callback instance.
            If (Me.DeleteBlogCategoryOperationCompleted Is Nothing) Then
                Me.DeleteBlogCategoryOperationCompleted = AddressOf Me.OnDeleteBlogCategoryOperationCompleted
            End If
            ' Any exception during the request is caught by the base class and delivered through
            ' the completion callback instead of being thrown from this call.
            Me.InvokeAsync("DeleteBlogCategory", New Object() {Username, Password, UserID, CategoryID}, Me.DeleteBlogCategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteBlogCategoryOperationCompleted(ByVal arg As Object)
            ' Handlers attached after a call has completed do not receive it, because this check
            ' runs only once, at completion time.
            If (Not (Me.DeleteBlogCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteBlogCategoryCompleted(Me, New DeleteBlogCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddBlogCategory", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddBlogCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryName As String, ByVal DateAdded As Date) As Integer
            ' DateAdded is sent as a Date value along with the name. The value the caller supplies
            ' is what the service receives, because the client adds no timestamp of its own.
            Dim results() As Object = Me.Invoke("AddBlogCategory", New Object() {Username, Password, UserID, CategoryName, DateAdded})
            ' Runtime conversion of a missing value gives 0. For example, a response value of 42
            ' returns 42, but an empty response also returns a number (0) instead of failing, so 0
            ' is ambiguous.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddBlogCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryName As String, ByVal DateAdded As Date)
            ' Forwards all five values with a Nothing user state.
            Me.AddBlogCategoryAsync(Username, Password, UserID, CategoryName, DateAdded, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddBlogCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryName As String, ByVal DateAdded As Date, ByVal userState As Object)
            ' The delegate is created on the first asynchronous AddBlogCategory call and reused
            ' after that.
            If (Me.AddBlogCategoryOperationCompleted Is Nothing) Then
                Me.AddBlogCategoryOperationCompleted = AddressOf Me.OnAddBlogCategoryOperationCompleted
            End If
            ' The values are sent in the order Username, Password, UserID, CategoryName,
            ' DateAdded, the same as in AddBlogCategory.
            Me.InvokeAsync("AddBlogCategory", New Object() {Username, Password, UserID, CategoryName, DateAdded}, Me.AddBlogCategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddBlogCategoryOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the Integer the service returned is lost.
            If (Not (Me.AddBlogCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddBlogCategoryCompleted(Me, New AddBlogCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBlogCategories", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBlogCategories(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' A DataSet argument is written by its own XML serialization, which includes its
            ' schema and a diffgram. Row states such as added, modified and deleted therefore
            ' travel with the data, not only the current values.
            Dim results() As Object = Me.Invoke("SaveBlogCategories", New Object() {Username, Password, UserID, ds})
            ' The reply is read as a String from element 0, and is Nothing when the response has
            ' no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBlogCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' The DataSet reference is passed through unchanged. The caller should not modify it
            ' until the request has been serialized.
            Me.SaveBlogCategoriesAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBlogCategoriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' One-time creation of the SaveBlogCategories callback, kept for later calls.
            If (Me.SaveBlogCategoriesOperationCompleted Is Nothing) Then
                Me.SaveBlogCategoriesOperationCompleted = AddressOf Me.OnSaveBlogCategoriesOperationCompleted
            End If
            ' The DataSet is serialized when the request is sent, not when this line runs. Changes
            ' made to it after this call may affect what is sent.
            Me.InvokeAsync("SaveBlogCategories", New Object() {Username, Password, UserID, ds}, Me.SaveBlogCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBlogCategoriesOperationCompleted(ByVal arg As Object)
            ' The String reply is delivered only when a handler is attached to
            ' SaveBlogCategoriesCompleted.
            If (Not (Me.SaveBlogCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBlogCategoriesCompleted(Me, New SaveBlogCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBlogCategory", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBlogCategory(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer, ByVal CategoryName As String) As String
            ' Updates a single category by identifier and name, in contrast to the DataSet-based
            ' SaveBlogCategories, which sends many rows in one call.
            Dim results() As Object = Me.Invoke("SaveBlogCategory", New Object() {Username, Password, UserID, CategoryID, CategoryName})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBlogCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer, ByVal CategoryName As String)
            ' Forwards with a Nothing user state.
            Me.SaveBlogCategoryAsync(Username, Password, UserID, CategoryID, CategoryName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBlogCategoryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CategoryID As Integer, ByVal CategoryName As String, ByVal userState As Object)
            ' The delegate is cached so the pending request keeps a single, stable callback.
            If (Me.SaveBlogCategoryOperationCompleted Is Nothing) Then
                Me.SaveBlogCategoryOperationCompleted = AddressOf Me.OnSaveBlogCategoryOperationCompleted
            End If
            ' Keeps the same argument order as SaveBlogCategory. A mismatch here would send values
            ' under the wrong parameter names.
            Me.InvokeAsync("SaveBlogCategory", New Object() {Username, Password, UserID, CategoryID, CategoryName}, Me.SaveBlogCategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBlogCategoryOperationCompleted(ByVal arg As Object)
            ' Completion is reported only to attached handlers, and the result is dropped
            ' otherwise.
            If (Not (Me.SaveBlogCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBlogCategoryCompleted(Me, New SaveBlogCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBlogEntries", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBlogEntries(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' Returns entries as a DataSet using only the credentials and UserID. No filter or
            ' category argument is sent.
            Dim results() As Object = Me.Invoke("GetBlogEntries", New Object() {Username, Password, UserID})
            ' The deserialized DataSet is returned as is, or Nothing if the response lacks a
            ' value.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBlogEntriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards with a Nothing user state, so use the full overload when calls can overlap.
            Me.GetBlogEntriesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBlogEntriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            ' Lazy creation of the GetBlogEntries completion delegate, reused by every later
            ' asynchronous call.
            If (Me.GetBlogEntriesOperationCompleted Is Nothing) Then
                Me.GetBlogEntriesOperationCompleted = AddressOf Me.OnGetBlogEntriesOperationCompleted
            End If
            ' The three values are sent in the same order as in GetBlogEntries.
            Me.InvokeAsync("GetBlogEntries", New Object() {Username, Password, UserID}, Me.GetBlogEntriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBlogEntriesOperationCompleted(ByVal arg As Object)
            ' Subscribers to GetBlogEntriesCompleted receive the DataSet through the typed event
            ' args, and nobody does if none is attached.
            If (Not (Me.GetBlogEntriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBlogEntriesCompleted(Me, New GetBlogEntriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteBlogEntry", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBlogEntry(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer) As String
            ' Removes one entry by BlogID and blocks for the String reply.
            Dim results() As Object = Me.Invoke("DeleteBlogEntry", New Object() {Username, Password, UserID, BlogID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteBlogEntryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer)
            ' Forwards with a Nothing user state.
            Me.DeleteBlogEntryAsync(Username, Password, UserID, BlogID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteBlogEntryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal userState As Object)
            ' The delegate is created once per proxy instance and reused after that.
            If (Me.DeleteBlogEntryOperationCompleted Is Nothing) Then
                Me.DeleteBlogEntryOperationCompleted = AddressOf Me.OnDeleteBlogEntryOperationCompleted
            End If
            ' The completion callback receives the result of this DeleteBlogEntry request, or its
            ' error.
            Me.InvokeAsync("DeleteBlogEntry", New Object() {Username, Password, UserID, BlogID}, Me.DeleteBlogEntryOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteBlogEntryOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completion is silently ignored.
            If (Not (Me.DeleteBlogEntryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteBlogEntryCompleted(Me, New DeleteBlogEntryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddBlogEntry", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddBlogEntry(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateAdded As Date, ByVal CategoryID As Integer, ByVal Title As String) As Integer
            ' The array order is DateAdded before CategoryID and Title. It differs from
            ' SaveBlogEntry, where the identifiers come first, so each array must be kept matched
            ' to its own method.
            Dim results() As Object = Me.Invoke("AddBlogEntry", New Object() {Username, Password, UserID, DateAdded, CategoryID, Title})
            ' Like AddBlogCategory, a missing value converts to 0 instead of throwing.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddBlogEntryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateAdded As Date, ByVal CategoryID As Integer, ByVal Title As String)
            ' Forwards with Nothing as the user state.
            Me.AddBlogEntryAsync(Username, Password, UserID, DateAdded, CategoryID, Title, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddBlogEntryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal DateAdded As Date, ByVal CategoryID As Integer, ByVal Title As String, ByVal userState As Object)
            ' The callback is cached on first use.
            If (Me.AddBlogEntryOperationCompleted Is Nothing) Then
                Me.AddBlogEntryOperationCompleted = AddressOf Me.OnAddBlogEntryOperationCompleted
            End If
            ' Must list the six values in the same order as AddBlogEntry.
            Me.InvokeAsync("AddBlogEntry", New Object() {Username, Password, UserID, DateAdded, CategoryID, Title}, Me.AddBlogEntryOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddBlogEntryOperationCompleted(ByVal arg As Object)
            ' The Integer result reaches the caller only through AddBlogEntryCompleted handlers.
            If (Not (Me.AddBlogEntryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddBlogEntryCompleted(Me, New AddBlogEntryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBlogEntries", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBlogEntries(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet) As String
            ' Sends a whole DataSet of entries in one request. As with SaveBlogCategories, the
            ' DataSet's schema and row states are serialized with it.
            Dim results() As Object = Me.Invoke("SaveBlogEntries", New Object() {Username, Password, UserID, ds})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBlogEntriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet)
            ' Forwards the DataSet and a Nothing user state.
            Me.SaveBlogEntriesAsync(Username, Password, UserID, ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBlogEntriesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created once and reused by every later SaveBlogEntriesAsync call.
            If (Me.SaveBlogEntriesOperationCompleted Is Nothing) Then
                Me.SaveBlogEntriesOperationCompleted = AddressOf Me.OnSaveBlogEntriesOperationCompleted
            End If
            ' The DataSet is serialized when the request is sent, so leave it unchanged until the
            ' completion event fires.
            Me.InvokeAsync("SaveBlogEntries", New Object() {Username, Password, UserID, ds}, Me.SaveBlogEntriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBlogEntriesOperationCompleted(ByVal arg As Object)
            ' No handler means the String reply is discarded.
            If (Not (Me.SaveBlogEntriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBlogEntriesCompleted(Me, New SaveBlogEntriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveBlogEntry", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveBlogEntry(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal CategoryID As Integer, ByVal Title As String, ByVal DateAdded As Date, ByVal Enabled As Boolean) As String
            ' Updates one entry, including its Enabled flag. The order here is BlogID, CategoryID,
            ' Title, DateAdded, Enabled, which differs from AddBlogEntry.
            Dim results() As Object = Me.Invoke("SaveBlogEntry", New Object() {Username, Password, UserID, BlogID, CategoryID, Title, DateAdded, Enabled})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveBlogEntryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal CategoryID As Integer, ByVal Title As String, ByVal DateAdded As Date, ByVal Enabled As Boolean)
            ' Forwards all eight values with a Nothing user state.
            Me.SaveBlogEntryAsync(Username, Password, UserID, BlogID, CategoryID, Title, DateAdded, Enabled, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveBlogEntryAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer, ByVal CategoryID As Integer, ByVal Title As String, ByVal DateAdded As Date, ByVal Enabled As Boolean, ByVal userState As Object)
            ' Cached callback, created on the first asynchronous SaveBlogEntry call.
            If (Me.SaveBlogEntryOperationCompleted Is Nothing) Then
                Me.SaveBlogEntryOperationCompleted = AddressOf Me.OnSaveBlogEntryOperationCompleted
            End If
            ' Keeps the eight values in the same order as SaveBlogEntry. A swap between the
            ' Integer identifiers would not fail, because both are Integers, but would send the
            ' wrong values.
            Me.InvokeAsync("SaveBlogEntry", New Object() {Username, Password, UserID, BlogID, CategoryID, Title, DateAdded, Enabled}, Me.SaveBlogEntryOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveBlogEntryOperationCompleted(ByVal arg As Object)
            ' The completion is raised only to attached SaveBlogEntryCompleted handlers.
            If (Not (Me.SaveBlogEntryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveBlogEntryCompleted(Me, New SaveBlogEntryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBlogText", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBlogText(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer) As String
            ' Fetches the text for one BlogID as a single String.
            Dim results() As Object = Me.Invoke("GetBlogText", New Object() {Username, Password, UserID, BlogID})
            ' Returns Nothing when the response carries no value, so callers should check before
            ' using the text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBlogTextAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal BlogID As Integer)
            ' Forwards with Nothing as the user state, so a completion event from this call has a
            ' Nothing UserState.
            Me.GetBlogTextAsync(Username, Password, UserID, BlogID, Nothing)
        End Sub
        
    End Class
    
End Namespace
