' Client-side SOAP proxy operations for a web service that reads and writes property details,
' rates, website theme settings and the text blocks of a home page. Each remote operation follows
' one shape: a blocking function packs its arguments into a positional Object array for Invoke and
' casts the first reply element to the declared type. An Async overload without userState forwards
' Nothing to the full overload, which binds a completion-callback field on first use and calls
' InvokeAsync. A private On…Completed handler then turns the framework's InvokeCompletedEventArgs
' into a typed event. The callback fields and events belong to the instance, so repeated async
' calls of one operation share one delegate and are told apart only by userState.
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
        ''' Starts the call without blocking and returns at once; the outcome arrives later through
        ''' the GetMCAllowOwnerToEditDetailsCompleted event, carrying the userState passed here so
        ''' the caller can match it to this request.
        ''' </summary>
        Public Overloads Sub GetMCAllowOwnerToEditDetailsAsync(ByVal PropertyID As Integer, ByVal LoggedOnUserID As Integer, ByVal userState As Object)
            ' The callback delegate is created only on the first async call and then reused, so
            ' every later call of this operation on the same instance goes through the same
            ' handler.
            If (Me.GetMCAllowOwnerToEditDetailsOperationCompleted Is Nothing) Then
                Me.GetMCAllowOwnerToEditDetailsOperationCompleted = AddressOf Me.OnGetMCAllowOwnerToEditDetailsOperationCompleted
            End If
            ' The array order must match the parameter order of the web method, because Invoke and
            ' InvokeAsync serialise the values positionally against that signature; swapping
            ' PropertyID and LoggedOnUserID here would send each value under the other's element
            ' name.
            Me.InvokeAsync("GetMCAllowOwnerToEditDetails", New Object() {PropertyID, LoggedOnUserID}, Me.GetMCAllowOwnerToEditDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The framework runs this callback when the request finishes, whether it succeeded, failed
        ''' or was cancelled. It has no return path of its own, so the event is the only way the
        ''' outcome reaches the caller.
        ''' </summary>
        Private Sub OnGetMCAllowOwnerToEditDetailsOperationCompleted(ByVal arg As Object)
            ' The check against the event's backing field skips the cast and the allocation of the
            ' typed arguments when nobody has subscribed; in that case the result is silently
            ' dropped.
            If (Not (Me.GetMCAllowOwnerToEditDetailsCompletedEvent) Is Nothing) Then
                ' The framework always passes an InvokeCompletedEventArgs as the callback state,
                ' so this cast does not fail for callbacks raised by InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the
                ' operation-specific arguments. A server fault or transport failure therefore
                ' reaches subscribers as the Error value rather than as a thrown exception.
                RaiseEvent GetMCAllowOwnerToEditDetailsCompleted(Me, New GetMCAllowOwnerToEditDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action URI and the request and response namespaces must match the service
        ''' description exactly. Literal use with Wrapped parameters sends each argument as a child
        ''' element of a wrapper element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetPropertyDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertyDetails(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal WebApp As Boolean) As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply is read. It looks up this proxy
            ' method's metadata by the string name, so renaming the function without changing the
            ' string breaks the call. A SOAP fault surfaces here as a thrown exception.
            Dim results() As Object = Me.Invoke("GetPropertyDetails", New Object() {PropertyID, UserName, Password, OwnerUserID, MCUserID, WebApp})
            ' Element 0 of the returned array holds the operation's return value. The operation
            ' has no ByRef parameters, so the array carries nothing else, and CType converts the
            ' deserialised object to a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload: forwards every argument unchanged and supplies Nothing as
        ''' userState, for callers that never need to tell concurrent requests of this operation
        ''' apart.
        ''' </summary>
        Public Overloads Sub GetPropertyDetailsAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal WebApp As Boolean)
            Me.GetPropertyDetailsAsync(PropertyID, UserName, Password, OwnerUserID, MCUserID, WebApp, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetPropertyDetails: it sends the same six values in the same order, and
        ''' the DataSet is delivered later through GetPropertyDetailsCompleted instead of being
        ''' returned.
        ''' </summary>
        Public Overloads Sub GetPropertyDetailsAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal WebApp As Boolean, ByVal userState As Object)
            ' Lazily binds the completion handler once per proxy instance; the field then stays
            ' set for the lifetime of the object.
            If (Me.GetPropertyDetailsOperationCompleted Is Nothing) Then
                Me.GetPropertyDetailsOperationCompleted = AddressOf Me.OnGetPropertyDetailsOperationCompleted
            End If
            ' The boolean WebApp is sent as the last element. The array must stay in step with the
            ' synchronous version, because both serialise against the same method signature.
            Me.InvokeAsync("GetPropertyDetails", New Object() {PropertyID, UserName, Password, OwnerUserID, MCUserID, WebApp}, Me.GetPropertyDetailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion path for GetPropertyDetails. A subscriber that reads the result should
        ''' first check the Error and Cancelled values carried in the arguments.
        ''' </summary>
        Private Sub OnGetPropertyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertyDetailsCompleted(Me, New GetPropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as the other operations; only the action URI differs, which the
        ''' server uses to route the request to its rate lookup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBGetRates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBGetRates(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Five values go out, from PropertyID to MCUserID. Compared with GetPropertyDetails,
            ' this operation takes no WebApp flag.
            Dim results() As Object = Me.Invoke("WEBGetRates", New Object() {PropertyID, UserName, Password, OwnerUserID, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState set to Nothing. Otherwise the behaviour is
        ''' the same as calling that overload directly.
        ''' </summary>
        Public Overloads Sub WEBGetRatesAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer)
            Me.WEBGetRatesAsync(PropertyID, UserName, Password, OwnerUserID, MCUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking rates request. On the first call the handler field is still Nothing, so it
        ''' is bound to OnWEBGetRatesOperationCompleted; from the second call on, the existing
        ''' delegate is reused.
        ''' </summary>
        Public Overloads Sub WEBGetRatesAsync(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.WEBGetRatesOperationCompleted Is Nothing) Then
                Me.WEBGetRatesOperationCompleted = AddressOf Me.OnWEBGetRatesOperationCompleted
            End If
            ' InvokeAsync returns before any network work finishes. The rate DataSet arrives
            ' through WEBGetRatesCompleted, wrapped in WEBGetRatesCompletedEventArgs.
            Me.InvokeAsync("WEBGetRates", New Object() {PropertyID, UserName, Password, OwnerUserID, MCUserID}, Me.WEBGetRatesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises WEBGetRatesCompleted only when at least one handler is attached; otherwise the
        ''' completed request leaves no trace.
        ''' </summary>
        Private Sub OnWEBGetRatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.WEBGetRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBGetRatesCompleted(Me, New WEBGetRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The theme operations below put the credentials first and the user ID third, unlike the
        ''' property operations above, which put PropertyID first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebSiteThemes", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebSiteThemes(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' The three values are serialised in the order Username, Password, UserID. The reply's
            ' first element is expected to be a DataSet listing the themes.
            Dim results() As Object = Me.Invoke("GetWebSiteThemes", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload: a theme request whose userState is Nothing.
        ''' </summary>
        Public Overloads Sub GetWebSiteThemesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            Me.GetWebSiteThemesAsync(Username, Password, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnGetWebSiteThemesOperationCompleted on the first use, then starts the request in
        ''' the background with the given userState.
        ''' </summary>
        Public Overloads Sub GetWebSiteThemesAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetWebSiteThemesOperationCompleted Is Nothing) Then
                Me.GetWebSiteThemesOperationCompleted = AddressOf Me.OnGetWebSiteThemesOperationCompleted
            End If
            ' userState is not sent to the server. It is kept locally and handed back unchanged in
            ' the completion event.
            Me.InvokeAsync("GetWebSiteThemes", New Object() {Username, Password, UserID}, Me.GetWebSiteThemesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework callback into GetWebSiteThemesCompleted. Cancellation and errors
        ''' travel in the same arguments object as a normal result.
        ''' </summary>
        Private Sub OnGetWebSiteThemesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWebSiteThemesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWebSiteThemesCompleted(Me, New GetWebSiteThemesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the saved theme settings as a DataSet. The settings can be written back either as
        ''' a whole DataSet with SaveWebSiteThemeSettingsDS or field by field with
        ''' SaveWebSiteThemeSettings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetWebSiteThemeSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebSiteThemeSettings(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As System.Data.DataSet
            ' LoggedOnUserID is the third element, matching the web method's third parameter. If
            ' the reply has no first element, the indexing throws an exception.
            Dim results() As Object = Me.Invoke("GetWebSiteThemeSettings", New Object() {Username, Password, LoggedOnUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload: forwards with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub GetWebSiteThemeSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer)
            Me.GetWebSiteThemeSettingsAsync(Username, Password, LoggedOnUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload of the settings read; the delegate field is checked and filled
        ''' before InvokeAsync, so the callback exists before any reply can arrive.
        ''' </summary>
        Public Overloads Sub GetWebSiteThemeSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal userState As Object)
            If (Me.GetWebSiteThemeSettingsOperationCompleted Is Nothing) Then
                Me.GetWebSiteThemeSettingsOperationCompleted = AddressOf Me.OnGetWebSiteThemeSettingsOperationCompleted
            End If
            ' The DataSet result reaches GetWebSiteThemeSettingsCompleted, not the caller of this
            ' method.
            Me.InvokeAsync("GetWebSiteThemeSettings", New Object() {Username, Password, LoggedOnUserID}, Me.GetWebSiteThemeSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Only builds and raises the typed arguments when a subscriber exists, so no completion
        ''' work is done for callers that never listen.
        ''' </summary>
        Private Sub OnGetWebSiteThemeSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWebSiteThemeSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWebSiteThemeSettingsCompleted(Me, New GetWebSiteThemeSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Writes settings back as a whole DataSet. The reply is a String, not a DataSet, so the
        ''' server's outcome comes back as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebSiteThemeSettingsDS", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebSiteThemeSettingsDS(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DS As System.Data.DataSet) As String
            ' The DataSet is serialised into the request body together with the credentials. Any
            ' changes the caller makes to it after this call have no effect on what was sent.
            Dim results() As Object = Me.Invoke("SaveWebSiteThemeSettingsDS", New Object() {Username, Password, LoggedOnUserID, DS})
            ' The string reply is element 0. If the server returns no value, CType of Nothing to
            ' String yields Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Async DataSet save without userState, so concurrent saves cannot be matched to their
        ''' requests on completion.
        ''' </summary>
        Public Overloads Sub SaveWebSiteThemeSettingsDSAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DS As System.Data.DataSet)
            Me.SaveWebSiteThemeSettingsDSAsync(Username, Password, LoggedOnUserID, DS, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same DataSet reference is placed in the argument array and serialised by the
        ''' background request, so the caller should not modify it until
        ''' SaveWebSiteThemeSettingsDSCompleted fires.
        ''' </summary>
        Public Overloads Sub SaveWebSiteThemeSettingsDSAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DS As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveWebSiteThemeSettingsDSOperationCompleted Is Nothing) Then
                Me.SaveWebSiteThemeSettingsDSOperationCompleted = AddressOf Me.OnSaveWebSiteThemeSettingsDSOperationCompleted
            End If
            ' The four values are sent in the same order as in the synchronous save. The reply
            ' string is delivered in SaveWebSiteThemeSettingsDSCompletedEventArgs.
            Me.InvokeAsync("SaveWebSiteThemeSettingsDS", New Object() {Username, Password, LoggedOnUserID, DS}, Me.SaveWebSiteThemeSettingsDSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the DataSet save. It raises nothing when no handler is attached.
        ''' </summary>
        Private Sub OnSaveWebSiteThemeSettingsDSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveWebSiteThemeSettingsDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWebSiteThemeSettingsDSCompleted(Me, New SaveWebSiteThemeSettingsDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Field-by-field alternative to the DataSet save. The eleven parameters map one to one
        ''' onto elements of the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveWebSiteThemeSettings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWebSiteThemeSettings(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_WebLinks As String, ByVal HP_OverlayBanner As Integer, ByVal HP_TopBanner As Integer, ByVal HP_FooterBanner As Integer, ByVal HP_PageTheme As Integer, ByVal HP_TopBannertext1 As String, ByVal HP_TopBannertext2 As String, ByVal HP_Language As Integer) As String
            ' The eleven values must keep this exact order. For example, index 3 is HP_WebLinks,
            ' indexes 4 to 7 are the four integer settings, 8 and 9 the two banner texts, and 10
            ' HP_Language. Moving one shifts every later value onto the wrong element.
            Dim results() As Object = Me.Invoke("SaveWebSiteThemeSettings", New Object() {Username, Password, LoggedOnUserID, HP_WebLinks, HP_OverlayBanner, HP_TopBanner, HP_FooterBanner, HP_PageTheme, HP_TopBannertext1, HP_TopBannertext2, HP_Language})
            ' The string result of the save comes back as element 0, for the caller to interpret.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all eleven settings plus Nothing as userState; the argument list has to stay in
        ''' step with the full overload below.
        ''' </summary>
        Public Overloads Sub SaveWebSiteThemeSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_WebLinks As String, ByVal HP_OverlayBanner As Integer, ByVal HP_TopBanner As Integer, ByVal HP_FooterBanner As Integer, ByVal HP_PageTheme As Integer, ByVal HP_TopBannertext1 As String, ByVal HP_TopBannertext2 As String, ByVal HP_Language As Integer)
            Me.SaveWebSiteThemeSettingsAsync(Username, Password, LoggedOnUserID, HP_WebLinks, HP_OverlayBanner, HP_TopBanner, HP_FooterBanner, HP_PageTheme, HP_TopBannertext1, HP_TopBannertext2, HP_Language, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload. Its parameter list repeats the synchronous one with userState
        ''' appended as the twelfth argument.
        ''' </summary>
        Public Overloads Sub SaveWebSiteThemeSettingsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_WebLinks As String, ByVal HP_OverlayBanner As Integer, ByVal HP_TopBanner As Integer, ByVal HP_FooterBanner As Integer, ByVal HP_PageTheme As Integer, ByVal HP_TopBannertext1 As String, ByVal HP_TopBannertext2 As String, ByVal HP_Language As Integer, ByVal userState As Object)
            If (Me.SaveWebSiteThemeSettingsOperationCompleted Is Nothing) Then
                Me.SaveWebSiteThemeSettingsOperationCompleted = AddressOf Me.OnSaveWebSiteThemeSettingsOperationCompleted
            End If
            ' The array here mirrors the synchronous one exactly; when a parameter is added to the
            ' service, both arrays and all three signatures need the same change.
            Me.InvokeAsync("SaveWebSiteThemeSettings", New Object() {Username, Password, LoggedOnUserID, HP_WebLinks, HP_OverlayBanner, HP_TopBanner, HP_FooterBanner, HP_PageTheme, HP_TopBannertext1, HP_TopBannertext2, HP_Language}, Me.SaveWebSiteThemeSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework callback into SaveWebSiteThemeSettingsCompleted with the string
        ''' reply, error, cancellation flag and userState.
        ''' </summary>
        Private Sub OnSaveWebSiteThemeSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveWebSiteThemeSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWebSiteThemeSettingsCompleted(Me, New SaveWebSiteThemeSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the home page's top paragraph. Unlike the theme reads, the reply is a plain
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetHomePageTopParagraph", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHomePageTopParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
            ' Same three-value credential layout as the other home-page reads: Username, Password,
            ' LoggedOnUserID.
            Dim results() As Object = Me.Invoke("GetHomePageTopParagraph", New Object() {Username, Password, LoggedOnUserID})
            ' Element 0 is cast to String; a missing value in the reply becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub GetHomePageTopParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer)
            Me.GetHomePageTopParagraphAsync(Username, Password, LoggedOnUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnGetHomePageTopParagraphOperationCompleted once, then starts the background read.
        ''' </summary>
        Public Overloads Sub GetHomePageTopParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal userState As Object)
            If (Me.GetHomePageTopParagraphOperationCompleted Is Nothing) Then
                Me.GetHomePageTopParagraphOperationCompleted = AddressOf Me.OnGetHomePageTopParagraphOperationCompleted
            End If
            ' The paragraph text is delivered only through GetHomePageTopParagraphCompleted.
            Me.InvokeAsync("GetHomePageTopParagraph", New Object() {Username, Password, LoggedOnUserID}, Me.GetHomePageTopParagraphOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed event only when a subscriber exists; the same arguments object reports
        ''' errors and cancellation as well as the text.
        ''' </summary>
        Private Sub OnGetHomePageTopParagraphOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHomePageTopParagraphCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHomePageTopParagraphCompleted(Me, New GetHomePageTopParagraphCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Writes the top paragraph. It pairs with GetHomePageTopParagraph, and the fourth
        ''' parameter carries the new text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveHomePageTopParagraph", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveHomePageTopParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_TopParagraph As String) As String
            ' HP_TopParagraph travels as the fourth element; its text is serialised into the XML
            ' request body.
            Dim results() As Object = Me.Invoke("SaveHomePageTopParagraph", New Object() {Username, Password, LoggedOnUserID, HP_TopParagraph})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub SaveHomePageTopParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_TopParagraph As String)
            Me.SaveHomePageTopParagraphAsync(Username, Password, LoggedOnUserID, HP_TopParagraph, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async save of the top paragraph; the delegate is created on the first call and reused
        ''' afterwards.
        ''' </summary>
        Public Overloads Sub SaveHomePageTopParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_TopParagraph As String, ByVal userState As Object)
            If (Me.SaveHomePageTopParagraphOperationCompleted Is Nothing) Then
                Me.SaveHomePageTopParagraphOperationCompleted = AddressOf Me.OnSaveHomePageTopParagraphOperationCompleted
            End If
            ' The string reply arrives later in SaveHomePageTopParagraphCompletedEventArgs.
            Me.InvokeAsync("SaveHomePageTopParagraph", New Object() {Username, Password, LoggedOnUserID, HP_TopParagraph}, Me.SaveHomePageTopParagraphOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the top-paragraph save, guarded by the subscriber check.
        ''' </summary>
        Private Sub OnSaveHomePageTopParagraphOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveHomePageTopParagraphCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveHomePageTopParagraphCompleted(Me, New SaveHomePageTopParagraphCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the bottom paragraph, following exactly the same request layout as the
        ''' top-paragraph read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetHomePageBottomParagraph", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHomePageBottomParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
            ' Username, Password and LoggedOnUserID go out in that order; the reply is the
            ' paragraph text.
            Dim results() As Object = Me.Invoke("GetHomePageBottomParagraph", New Object() {Username, Password, LoggedOnUserID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub GetHomePageBottomParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer)
            Me.GetHomePageBottomParagraphAsync(Username, Password, LoggedOnUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds its own handler field, separate from the one for the top paragraph, so the
        ''' two reads raise different events.
        ''' </summary>
        Public Overloads Sub GetHomePageBottomParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal userState As Object)
            If (Me.GetHomePageBottomParagraphOperationCompleted Is Nothing) Then
                Me.GetHomePageBottomParagraphOperationCompleted = AddressOf Me.OnGetHomePageBottomParagraphOperationCompleted
            End If
            ' The result reaches GetHomePageBottomParagraphCompleted together with the caller's
            ' userState.
            Me.InvokeAsync("GetHomePageBottomParagraph", New Object() {Username, Password, LoggedOnUserID}, Me.GetHomePageBottomParagraphOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips the work when nothing listens to GetHomePageBottomParagraphCompleted.
        ''' </summary>
        Private Sub OnGetHomePageBottomParagraphOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHomePageBottomParagraphCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHomePageBottomParagraphCompleted(Me, New GetHomePageBottomParagraphCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves the bottom paragraph. The new text is the fourth argument, and a String reply
        ''' comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveHomePageBottomParagraph", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveHomePageBottomParagraph(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_BottomParagraph As String) As String
            ' The four-element array must match the parameter order: credentials, user ID, then
            ' HP_BottomParagraph.
            Dim results() As Object = Me.Invoke("SaveHomePageBottomParagraph", New Object() {Username, Password, LoggedOnUserID, HP_BottomParagraph})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub SaveHomePageBottomParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_BottomParagraph As String)
            Me.SaveHomePageBottomParagraphAsync(Username, Password, LoggedOnUserID, HP_BottomParagraph, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async bottom-paragraph save; the handler field is filled before InvokeAsync so the
        ''' callback is ready for the reply.
        ''' </summary>
        Public Overloads Sub SaveHomePageBottomParagraphAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_BottomParagraph As String, ByVal userState As Object)
            If (Me.SaveHomePageBottomParagraphOperationCompleted Is Nothing) Then
                Me.SaveHomePageBottomParagraphOperationCompleted = AddressOf Me.OnSaveHomePageBottomParagraphOperationCompleted
            End If
            ' The string reply is delivered through SaveHomePageBottomParagraphCompleted.
            Me.InvokeAsync("SaveHomePageBottomParagraph", New Object() {Username, Password, LoggedOnUserID, HP_BottomParagraph}, Me.SaveHomePageBottomParagraphOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event only when it has subscribers.
        ''' </summary>
        Private Sub OnSaveHomePageBottomParagraphOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveHomePageBottomParagraphCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveHomePageBottomParagraphCompleted(Me, New SaveHomePageBottomParagraphCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the About Us text as a String, using the same credential layout as the other
        ''' page-text reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetAboutUs", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAboutUs(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As String
            ' The three values are sent in order; element 0 of the reply holds the text.
            Dim results() As Object = Me.Invoke("GetAboutUs", New Object() {Username, Password, LoggedOnUserID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub GetAboutUsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer)
            Me.GetAboutUsAsync(Username, Password, LoggedOnUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnGetAboutUsOperationCompleted on first use, then issues the request without
        ''' blocking.
        ''' </summary>
        Public Overloads Sub GetAboutUsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal userState As Object)
            If (Me.GetAboutUsOperationCompleted Is Nothing) Then
                Me.GetAboutUsOperationCompleted = AddressOf Me.OnGetAboutUsOperationCompleted
            End If
            ' The About Us text reaches the caller through GetAboutUsCompleted, not as a return
            ' value.
            Me.InvokeAsync("GetAboutUs", New Object() {Username, Password, LoggedOnUserID}, Me.GetAboutUsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the framework's results into GetAboutUsCompletedEventArgs when a subscriber
        ''' exists.
        ''' </summary>
        Private Sub OnGetAboutUsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAboutUsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAboutUsCompleted(Me, New GetAboutUsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Writes the About Us text; HP_AboutUs carries the new content, and the reply is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveAboutUs", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveAboutUs(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_AboutUs As String) As String
            ' Credentials, user ID and HP_AboutUs are packed in that order, so they line up with
            ' the wrapped request elements.
            Dim results() As Object = Me.Invoke("SaveAboutUs", New Object() {Username, Password, LoggedOnUserID, HP_AboutUs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub SaveAboutUsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_AboutUs As String)
            Me.SaveAboutUsAsync(Username, Password, LoggedOnUserID, HP_AboutUs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async About Us save. The completion delegate is bound once and reused, as in every other
        ''' operation here.
        ''' </summary>
        Public Overloads Sub SaveAboutUsAsync(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal HP_AboutUs As String, ByVal userState As Object)
            If (Me.SaveAboutUsOperationCompleted Is Nothing) Then
                Me.SaveAboutUsOperationCompleted = AddressOf Me.OnSaveAboutUsOperationCompleted
            End If
            ' InvokeAsync returns at once; the outcome is handed to
            ' OnSaveAboutUsOperationCompleted together with the caller's userState.
            Me.InvokeAsync("SaveAboutUs", New Object() {Username, Password, LoggedOnUserID, HP_AboutUs}, Me.SaveAboutUsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
