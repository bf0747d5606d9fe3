' Calls a SOAP web service for contacts, an owner's date added, reports, domain names and
' bookings. Most operations come as a blocking function plus two Async overloads. A blocking
' function packs its arguments into an object array and hands that array, with the operation name,
' to the base Invoke. It then casts the first reply value to its declared return type. An Async
' overload without userState forwards Nothing to the overload that takes one, which creates the
' operation's callback delegate on first use and passes it to InvokeAsync. When the call ends,
' that callback wraps the base InvokeCompletedEventArgs in the operation's own args type and
' raises the matching Completed event, so handlers must be attached before a call can finish.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each Completed event fires once per async call, whether the call succeeded, failed or
        ''' was cancelled. Check Error and Cancelled on the event args before using the outcome.
        ''' </summary>
        Public Shadows Event AddContactCompleted As AddContactCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic backs each event with a hidden field named after the event plus "Event",
        ''' here SaveContactsCompletedEvent. The matching On...OperationCompleted method tests that
        ''' field for Nothing, so renaming the event also renames the field that method reads.
        ''' </summary>
        Public Shadows Event SaveContactsCompleted As SaveContactsCompletedEventHandler
        
        Public Shadows Event SaveContactCompleted As SaveContactCompletedEventHandler
        
        ''' <summary>
        ''' Shadows hides any base-class member with the same name instead of overriding it. A
        ''' handler attached through a reference typed as the base class would therefore not be
        ''' attached to this event.
        ''' </summary>
        Public Shadows Event GetOwnerDateAddedCompleted As GetOwnerDateAddedCompletedEventHandler
        
        Public Shadows Event SendReportToMCCompleted As SendReportToMCCompletedEventHandler
        
        Public Shadows Event GetDomainNamesCompleted As GetDomainNamesCompletedEventHandler
        
        Public Shadows Event AddDomainNameCompleted As AddDomainNameCompletedEventHandler
        
        Public Shadows Event DeleteDomainNameCompleted As DeleteDomainNameCompletedEventHandler
        
        Public Shadows Event SetDomainNameAsDefaultCompleted As SetDomainNameAsDefaultCompletedEventHandler
        
        Public Shadows Event GetBookingCompleted As GetBookingCompletedEventHandler
        
        Public Shadows Event GetMCBookingScheduleAccessCompleted As GetMCBookingScheduleAccessCompletedEventHandler
        
        Public Shadows Event GetAuthorisedMCsBookingsCompleted As GetAuthorisedMCsBookingsCompletedEventHandler
        
        ''' <summary>
        ''' Starts AddContact without blocking the caller, and the outcome comes back only through
        ''' AddContactCompleted. userState is handed back unchanged in the event args and is the key
        ''' for CancelAsync. Starting a second call with the same non-Nothing userState while the
        ''' first is still pending throws. Nothing can be reused freely, but calls made that way
        ''' cannot be told apart or cancelled one by one.
        ''' </summary>
        Public Overloads Sub AddContactAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal EmailAddress As String, ByVal Telephone As String, ByVal FileAs As String, ByVal Category As Integer, ByVal SubCategory As Integer, ByVal Notes As String, ByVal Address As String, ByVal userState As Object)
            ' The delegate is created only when the field is empty, so every AddContact call
            ' shares one delegate.
            If (Me.AddContactOperationCompleted Is Nothing) Then
                Me.AddContactOperationCompleted = AddressOf Me.OnAddContactOperationCompleted
            End If
            ' The array is matched to the SOAP message by position, so its order must follow the
            ' parameter list. The string must name a method of this class that carries
            ' SoapDocumentMethodAttribute, because the message layout is read from that method.
            Me.InvokeAsync("AddContact", New Object() {Username, Password, MCUserID, Title, FirstName, LastName, CompanyName, EmailAddress, Telephone, FileAs, Category, SubCategory, Notes, Address}, Me.AddContactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs on the SynchronizationContext of the thread that started the call, which is
        ''' the UI thread for a call made from a form.
        ''' </summary>
        Private Sub OnAddContactOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the result and any error from the call are dropped
            ' without notice.
            If (Not (Me.AddContactCompletedEvent) Is Nothing) Then
                ' The cast cannot fail, because this delegate is only ever passed to InvokeAsync,
                ' which supplies InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply values, the error and the cancelled flag are all passed through
                ' unread. A failed call therefore raises no exception here, and the handler has to
                ' look at the args to learn the outcome.
                RaiseEvent AddContactCompleted(Me, New AddContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal and Wrapped mean the request body is one SaveContacts element in the given
        ''' namespace, with one child element per parameter named after that parameter. Renaming a
        ''' parameter, or changing the namespace or the action string, stops the service from
        ''' matching the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveContacts", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveContacts(ByVal DS As System.Data.DataSet, ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
            ' Invoke blocks until the reply arrives or the base Timeout runs out (100 seconds by
            ' default). A fault returned by the service is raised as SoapException, and a network
            ' or HTTP failure as WebException. Called from the UI thread, this freezes the form
            ' for the whole wait.
            Dim results() As Object = Me.Invoke("SaveContacts", New Object() {DS, MCUserID, Username, Password})
            ' results(0) holds the return value of the web method. The cast follows the Boolean
            ' return type declared here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState, so every call made through this overload shares the same
        ''' key.
        ''' </summary>
        Public Overloads Sub SaveContactsAsync(ByVal DS As System.Data.DataSet, ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String)
            Me.SaveContactsAsync(DS, MCUserID, Username, Password, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing DS itself, or some key for the rows it holds, as userState lets the handler
        ''' match each reply to the data that was sent when several saves are pending.
        ''' </summary>
        Public Overloads Sub SaveContactsAsync(ByVal DS As System.Data.DataSet, ByVal MCUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            If (Me.SaveContactsOperationCompleted Is Nothing) Then
                Me.SaveContactsOperationCompleted = AddressOf Me.OnSaveContactsOperationCompleted
            End If
            ' Same order as the synchronous call. The DataSet is serialized with its schema, so
            ' the service sees the table and column names that DS has.
            Me.InvokeAsync("SaveContacts", New Object() {DS, MCUserID, Username, Password}, Me.SaveContactsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnAddContactOperationCompleted, with only the event and the args type
        ''' changed. A change to the logic of one callback has to be repeated in every one of them
        ''' to keep the operations consistent.
        ''' </summary>
        Private Sub OnSaveContactsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveContactsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets a Boolean result. Visual Basic converts a Nothing reply value
                ' to False for Boolean, so a False result can't be trusted until Error and
                ' Cancelled have been checked.
                RaiseEvent SaveContactsCompleted(Me, New SaveContactsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AllowPayments, StaffMember and IncludeInDirectory are Integer while BookingAgent and
        ''' ShowAddressInPortal are Boolean. Each type decides the XML value written, so changing
        ''' one changes what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveContact", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveContact(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactRowID As Integer, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal FileAs As String, ByVal JobTitle As String, ByVal EmailAddress As String, ByVal EmailAddress2 As String, ByVal Website As String, ByVal Telephone1 As String, ByVal Telephone2 As String, ByVal Fax As String, ByVal Notes As String, ByVal Address As String, ByVal CheckPayableTo As String, ByVal Category As Integer, ByVal SubCategory As Integer, ByVal AllowPayments As Integer, ByVal StaffMember As Integer, ByVal BookingAgent As Boolean, ByVal MemberUsername As String, ByVal MemberPassword As String, ByVal MemberCredits As Integer, ByVal IncludeInDirectory As Integer, ByVal ShowAddressInPortal As Boolean) As String
            ' All 29 values are matched by position. Inserting or swapping one shifts every value
            ' after it into the wrong element, and nothing here raises an error.
            Dim results() As Object = Me.Invoke("SaveContact", New Object() {Username, Password, UserID, ContactRowID, Title, FirstName, LastName, CompanyName, FileAs, JobTitle, EmailAddress, EmailAddress2, Website, Telephone1, Telephone2, Fax, Notes, Address, CheckPayableTo, Category, SubCategory, AllowPayments, StaffMember, BookingAgent, MemberUsername, MemberPassword, MemberCredits, IncludeInDirectory, ShowAddressInPortal})
            ' CType leaves a Nothing reply as Nothing. The text is returned without being parsed,
            ' so only the caller can decide from its content whether the save succeeded.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing every field keeps the argument list identical to SaveContact, so callers can
        ''' switch between blocking and async without reordering anything.
        ''' </summary>
        Public Overloads Sub SaveContactAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactRowID As Integer, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal FileAs As String, ByVal JobTitle As String, ByVal EmailAddress As String, ByVal EmailAddress2 As String, ByVal Website As String, ByVal Telephone1 As String, ByVal Telephone2 As String, ByVal Fax As String, ByVal Notes As String, ByVal Address As String, ByVal CheckPayableTo As String, ByVal Category As Integer, ByVal SubCategory As Integer, ByVal AllowPayments As Integer, ByVal StaffMember As Integer, ByVal BookingAgent As Boolean, ByVal MemberUsername As String, ByVal MemberPassword As String, ByVal MemberCredits As Integer, ByVal IncludeInDirectory As Integer, ByVal ShowAddressInPortal As Boolean)
            ' This overload passes Nothing as userState, so several of these calls can be pending
            ' at once, but none of them can be cancelled on its own.
            Me.SaveContactAsync(Username, Password, UserID, ContactRowID, Title, FirstName, LastName, CompanyName, FileAs, JobTitle, EmailAddress, EmailAddress2, Website, Telephone1, Telephone2, Fax, Notes, Address, CheckPayableTo, Category, SubCategory, AllowPayments, StaffMember, BookingAgent, MemberUsername, MemberPassword, MemberCredits, IncludeInDirectory, ShowAddressInPortal, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the 30th parameter and is not sent to the service. It travels only to the
        ''' event args and to CancelAsync.
        ''' </summary>
        Public Overloads Sub SaveContactAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ContactRowID As Integer, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal CompanyName As String, ByVal FileAs As String, ByVal JobTitle As String, ByVal EmailAddress As String, ByVal EmailAddress2 As String, ByVal Website As String, ByVal Telephone1 As String, ByVal Telephone2 As String, ByVal Fax As String, ByVal Notes As String, ByVal Address As String, ByVal CheckPayableTo As String, ByVal Category As Integer, ByVal SubCategory As Integer, ByVal AllowPayments As Integer, ByVal StaffMember As Integer, ByVal BookingAgent As Boolean, ByVal MemberUsername As String, ByVal MemberPassword As String, ByVal MemberCredits As Integer, ByVal IncludeInDirectory As Integer, ByVal ShowAddressInPortal As Boolean, ByVal userState As Object)
            If (Me.SaveContactOperationCompleted Is Nothing) Then
                Me.SaveContactOperationCompleted = AddressOf Me.OnSaveContactOperationCompleted
            End If
            ' This array must stay identical in order to the one in SaveContact, because both
            ' describe the same message.
            Me.InvokeAsync("SaveContact", New Object() {Username, Password, UserID, ContactRowID, Title, FirstName, LastName, CompanyName, FileAs, JobTitle, EmailAddress, EmailAddress2, Website, Telephone1, Telephone2, Fax, Notes, Address, CheckPayableTo, Category, SubCategory, AllowPayments, StaffMember, BookingAgent, MemberUsername, MemberPassword, MemberCredits, IncludeInDirectory, ShowAddressInPortal}, Me.SaveContactOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveContactOperationCompleted(ByVal arg As Object)
            ' Tests the hidden backing field of SaveContactCompleted. It is Nothing until some
            ' handler is attached.
            If (Not (Me.SaveContactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveContactCompleted(Me, New SaveContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' OwnerUserID is a String here, while the other operations pass user IDs as Integer. The
        ''' parameter type fixes how the value is written into the XML, so this one can't be
        ''' switched to Integer on the client alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetOwnerDateAdded", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOwnerDateAdded(ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As String) As Date
            ' UserName has a capital N here, while several other operations use Username. XML
            ' element names are case-sensitive and are taken from the parameter names, so each
            ' spelling has to stay as it is.
            Dim results() As Object = Me.Invoke("GetOwnerDateAdded", New Object() {UserName, Password, OwnerUserID})
            ' The reply element is read as a Date, and the cast matches the declared return type.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub GetOwnerDateAddedAsync(ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As String)
            ' Forwards Nothing as userState, as the other short overloads do.
            Me.GetOwnerDateAddedAsync(UserName, Password, OwnerUserID, Nothing)
        End Sub
        
        Public Overloads Sub GetOwnerDateAddedAsync(ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As String, ByVal userState As Object)
            If (Me.GetOwnerDateAddedOperationCompleted Is Nothing) Then
                Me.GetOwnerDateAddedOperationCompleted = AddressOf Me.OnGetOwnerDateAddedOperationCompleted
            End If
            ' The three values follow the parameter order UserName, Password, OwnerUserID, which
            ' matches the blocking GetOwnerDateAdded above.
            Me.InvokeAsync("GetOwnerDateAdded", New Object() {UserName, Password, OwnerUserID}, Me.GetOwnerDateAddedOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOwnerDateAddedOperationCompleted(ByVal arg As Object)
            ' Reads the hidden GetOwnerDateAddedCompletedEvent field, which holds the attached
            ' handlers.
            If (Not (Me.GetOwnerDateAddedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwnerDateAddedCompleted(Me, New GetOwnerDateAddedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ReportType is an enumeration, and XmlSerializer writes enumeration values as their
        ''' member names, not as numbers. Renaming a member of enumReportType therefore changes the
        ''' text sent to the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SendReportToMC", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendReportToMC(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ReportType As enumReportType) As String
            ' UserID and PropertyID are both Integer and sit next to each other, so swapping them
            ' compiles and sends the wrong values without any error.
            Dim results() As Object = Me.Invoke("SendReportToMC", New Object() {Username, Password, UserID, PropertyID, ReportType})
            ' The result is the service's text reply and is not interpreted here. A Nothing reply
            ' stays Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendReportToMCAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ReportType As enumReportType)
            ' The short overload forwards Nothing as userState, so calls started through it can
            ' only be cancelled all together.
            Me.SendReportToMCAsync(Username, Password, UserID, PropertyID, ReportType, Nothing)
        End Sub
        
        Public Overloads Sub SendReportToMCAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal ReportType As enumReportType, ByVal userState As Object)
            If (Me.SendReportToMCOperationCompleted Is Nothing) Then
                Me.SendReportToMCOperationCompleted = AddressOf Me.OnSendReportToMCOperationCompleted
            End If
            ' ReportType goes into the array boxed as its enumeration type, so the serializer can
            ' still write the member name.
            Me.InvokeAsync("SendReportToMC", New Object() {Username, Password, UserID, PropertyID, ReportType}, Me.SendReportToMCOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendReportToMCOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendReportToMCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry the String reply, which the handler must read only after
                ' checking Error and Cancelled.
                RaiseEvent SendReportToMCCompleted(Me, New SendReportToMCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike AddDomainName, this operation takes UserID before UserName. The order of
        ''' parameters differs between the domain name operations, so each call has to be written
        ''' against its own signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetDomainNames", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDomainNames(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String) As System.Data.DataSet
            ' The first argument is the Integer UserID, and the two strings follow it.
            Dim results() As Object = Me.Invoke("GetDomainNames", New Object() {UserID, UserName, Password})
            ' The reply is turned into a DataSet that includes its schema. CType leaves a Nothing
            ' reply as Nothing, so code that reads its Tables should check for that first.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDomainNamesAsync(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String)
            ' Forwards Nothing as userState.
            Me.GetDomainNamesAsync(UserID, UserName, Password, Nothing)
        End Sub
        
        Public Overloads Sub GetDomainNamesAsync(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetDomainNamesOperationCompleted Is Nothing) Then
                Me.GetDomainNamesOperationCompleted = AddressOf Me.OnGetDomainNamesOperationCompleted
            End If
            ' The array order UserID, UserName, Password has to match the blocking GetDomainNames.
            ' If it differs, the integer and the name land in the wrong elements.
            Me.InvokeAsync("GetDomainNames", New Object() {UserID, UserName, Password}, Me.GetDomainNamesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDomainNamesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDomainNamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the DataSet through the event args. If Error is set, there is
                ' no DataSet to read.
                RaiseEvent GetDomainNamesCompleted(Me, New GetDomainNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes UserName first, then UserID, then Password, which is a different order from
        ''' GetDomainNames and DeleteDomainName. Named arguments at call sites avoid mixing them up.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddDomainName", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDomainName(ByVal UserName As String, ByVal UserID As Integer, ByVal Password As String, ByVal DomainName As String) As String
            ' The order of the array follows this method's own parameter list, not that of the
            ' neighbouring domain name operations.
            Dim results() As Object = Me.Invoke("AddDomainName", New Object() {UserName, UserID, Password, DomainName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AddDomainNameAsync(ByVal UserName As String, ByVal UserID As Integer, ByVal Password As String, ByVal DomainName As String)
            ' Forwards Nothing as userState.
            Me.AddDomainNameAsync(UserName, UserID, Password, DomainName, Nothing)
        End Sub
        
        Public Overloads Sub AddDomainNameAsync(ByVal UserName As String, ByVal UserID As Integer, ByVal Password As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.AddDomainNameOperationCompleted Is Nothing) Then
                Me.AddDomainNameOperationCompleted = AddressOf Me.OnAddDomainNameOperationCompleted
            End If
            ' Same order as the blocking AddDomainName. DomainName comes last.
            Me.InvokeAsync("AddDomainName", New Object() {UserName, UserID, Password, DomainName}, Me.AddDomainNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddDomainNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddDomainNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddDomainNameCompleted(Me, New AddDomainNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the domain by both name and ID. The client code does not check that the two refer
        ''' to the same domain, so a caller must pass a matching pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteDomainName", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDomainName(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainName As String, ByVal DomainID As Integer) As String
            ' DomainName and DomainID are different types and sit side by side. Swapping them
            ' would not compile, but UserID and DomainID are both Integer and could be confused.
            Dim results() As Object = Me.Invoke("DeleteDomainName", New Object() {UserID, UserName, Password, DomainName, DomainID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteDomainNameAsync(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainName As String, ByVal DomainID As Integer)
            ' Forwards Nothing as userState.
            Me.DeleteDomainNameAsync(UserID, UserName, Password, DomainName, DomainID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order must match DeleteDomainName exactly, including DomainID coming after
        ''' DomainName.
        ''' </summary>
        Public Overloads Sub DeleteDomainNameAsync(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainName As String, ByVal DomainID As Integer, ByVal userState As Object)
            If (Me.DeleteDomainNameOperationCompleted Is Nothing) Then
                Me.DeleteDomainNameOperationCompleted = AddressOf Me.OnDeleteDomainNameOperationCompleted
            End If
            ' The array has five values, one for each parameter of DeleteDomainName in the same
            ' order.
            Me.InvokeAsync("DeleteDomainName", New Object() {UserID, UserName, Password, DomainName, DomainID}, Me.DeleteDomainNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteDomainNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteDomainNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteDomainNameCompleted(Me, New DeleteDomainNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The ID is named DomainNameID here but DomainID in DeleteDomainName. Element names come
        ''' from parameter names, so the two spellings must stay distinct.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SetDomainNameAsDefault", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDomainNameAsDefault(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainNameID As Integer) As String
            ' The order UserID, UserName, Password, DomainNameID matches GetDomainNames, with the
            ' ID of the domain to make default added at the end.
            Dim results() As Object = Me.Invoke("SetDomainNameAsDefault", New Object() {UserID, UserName, Password, DomainNameID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetDomainNameAsDefaultAsync(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainNameID As Integer)
            ' Forwards Nothing as userState.
            Me.SetDomainNameAsDefaultAsync(UserID, UserName, Password, DomainNameID, Nothing)
        End Sub
        
        Public Overloads Sub SetDomainNameAsDefaultAsync(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainNameID As Integer, ByVal userState As Object)
            If (Me.SetDomainNameAsDefaultOperationCompleted Is Nothing) Then
                Me.SetDomainNameAsDefaultOperationCompleted = AddressOf Me.OnSetDomainNameAsDefaultOperationCompleted
            End If
            ' Same four values, in the same order, as the blocking SetDomainNameAsDefault.
            Me.InvokeAsync("SetDomainNameAsDefault", New Object() {UserID, UserName, Password, DomainNameID}, Me.SetDomainNameAsDefaultOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDomainNameAsDefaultOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDomainNameAsDefaultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDomainNameAsDefaultCompleted(Me, New SetDomainNameAsDefaultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UserID, PropertyID and BookingID are three Integer parameters in a row. Any swap among
        ''' them compiles and sends a valid-looking but wrong request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBooking", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBooking(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer) As System.Data.DataSet
            ' The values follow the parameter order: Username, Password, UserID, PropertyID,
            ' BookingID.
            Dim results() As Object = Me.Invoke("GetBooking", New Object() {Username, Password, UserID, PropertyID, BookingID})
            ' The booking arrives as a DataSet. A Nothing reply stays Nothing after the cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer)
            ' Forwards Nothing as userState.
            Me.GetBookingAsync(Username, Password, UserID, PropertyID, BookingID, Nothing)
        End Sub
        
        Public Overloads Sub GetBookingAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal userState As Object)
            If (Me.GetBookingOperationCompleted Is Nothing) Then
                Me.GetBookingOperationCompleted = AddressOf Me.OnGetBookingOperationCompleted
            End If
            ' This array must match the one in GetBooking value for value. Both describe the same
            ' request.
            Me.InvokeAsync("GetBooking", New Object() {Username, Password, UserID, PropertyID, BookingID}, Me.GetBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBookingCompleted(Me, New GetBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the credentials and UserID and returns a DataSet. Its tables and columns are
        ''' defined by the service, since nothing here reads them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCBookingScheduleAccess", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCBookingScheduleAccess(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As System.Data.DataSet
            ' The order is Username, Password, UserID.
            Dim results() As Object = Me.Invoke("GetMCBookingScheduleAccess", New Object() {Username, Password, UserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMCBookingScheduleAccessAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer)
            ' Forwards Nothing as userState.
            Me.GetMCBookingScheduleAccessAsync(Username, Password, UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetMCBookingScheduleAccessAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetMCBookingScheduleAccessOperationCompleted Is Nothing) Then
                Me.GetMCBookingScheduleAccessOperationCompleted = AddressOf Me.OnGetMCBookingScheduleAccessOperationCompleted
            End If
            ' Same order as the blocking GetMCBookingScheduleAccess.
            Me.InvokeAsync("GetMCBookingScheduleAccess", New Object() {Username, Password, UserID}, Me.GetMCBookingScheduleAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCBookingScheduleAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMCBookingScheduleAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMCBookingScheduleAccessCompleted(Me, New GetMCBookingScheduleAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two user IDs. UserID comes after the credentials, and MCUserIDtoFetch names the
        ''' account whose bookings are wanted. Both are Integer, so swapping them compiles without
        ''' complaint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetAuthorisedMCsBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuthorisedMCsBookings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer) As System.Data.DataSet
            ' UserID goes third and MCUserIDtoFetch fourth. The service matches them by element
            ' name, so the order must match the parameter list.
            Dim results() As Object = Me.Invoke("GetAuthorisedMCsBookings", New Object() {Username, Password, UserID, MCUserIDtoFetch})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAuthorisedMCsBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer)
            ' Forwards Nothing as userState.
            Me.GetAuthorisedMCsBookingsAsync(Username, Password, UserID, MCUserIDtoFetch, Nothing)
        End Sub
        
        Public Overloads Sub GetAuthorisedMCsBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal MCUserIDtoFetch As Integer, ByVal userState As Object)
            If (Me.GetAuthorisedMCsBookingsOperationCompleted Is Nothing) Then
                Me.GetAuthorisedMCsBookingsOperationCompleted = AddressOf Me.OnGetAuthorisedMCsBookingsOperationCompleted
            End If
            ' Same four values, in the same order, as the blocking GetAuthorisedMCsBookings.
            Me.InvokeAsync("GetAuthorisedMCsBookings", New Object() {Username, Password, UserID, MCUserIDtoFetch}, Me.GetAuthorisedMCsBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAuthorisedMCsBookingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAuthorisedMCsBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the bookings DataSet through the event args once Error and
                ' Cancelled are clear.
                RaiseEvent GetAuthorisedMCsBookingsCompleted(Me, New GetAuthorisedMCsBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Names the user parameter MCUserID, whereas GetBooking calls it UserID. The element name
        ''' follows the parameter, so each operation keeps its own spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetFutureBookings", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFutureBookings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            ' Username, Password, MCUserID and PropertyID are sent in that order. MCUserID and
            ' PropertyID are both Integer, and swapping them compiles silently.
            Dim results() As Object = Me.Invoke("GetFutureBookings", New Object() {Username, Password, MCUserID, PropertyID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This overload takes no userState.
        ''' </summary>
        Public Overloads Sub GetFutureBookingsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            ' Forwards Nothing as userState, so calls started here share one key and can't be
            ' cancelled one by one.
            Me.GetFutureBookingsAsync(Username, Password, MCUserID, PropertyID, Nothing)
        End Sub
        
    End Class
    
End Namespace
