' Calls three operations of a remote SOAP web service over HTTP, using the base client protocol
' class to serialize the parameters and read the response. Each operation has a blocking form that
' invokes the call by name and casts the first returned value to the declared result type.
' GetGuestPayments and GetBalanceDueWeeks also have asynchronous forms. A short overload passes
' Nothing as user state to a longer one, which stores a completion callback delegate on first use
' and starts the call. When the call ends, the callback wraps the outcome in a typed event
' argument and raises a completed event.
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
        ''' The action URI and namespaces must match the service description; wrapped literal style
        ''' sends the parameters as child elements of one element named after the operation, in the
        ''' order of the object array below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetGuestPayments", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGuestPayments(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal IncludeSecurityDeposits As Boolean) As System.Data.DataSet
            ' Invoke matches array elements to parameters by position, so the order here must
            ' follow the method signature; a SOAP fault surfaces as an exception rather than as a
            ' result.
            Dim results() As Object = Me.Invoke("GetGuestPayments", New Object() {Username, Password, UserID, PropertyID, BookingID, IncludeSecurityDeposits})
            ' Only the first element holds the return value, so the cast applies to that element
            ' alone.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as user state means handlers cannot tell concurrent calls apart by the
        ''' state they receive.
        ''' </summary>
        Public Overloads Sub GetGuestPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal IncludeSecurityDeposits As Boolean)
            Me.GetGuestPaymentsAsync(Username, Password, UserID, PropertyID, BookingID, IncludeSecurityDeposits, Nothing)
        End Sub
        
        Public Overloads Sub GetGuestPaymentsAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal IncludeSecurityDeposits As Boolean, ByVal userState As Object)
            ' The delegate is created on the first call and reused by later calls, so every call
            ' completes through the same handler.
            If (Me.GetGuestPaymentsOperationCompleted Is Nothing) Then
                Me.GetGuestPaymentsOperationCompleted = AddressOf Me.OnGetGuestPaymentsOperationCompleted
            End If
            ' Returns at once; userState is handed back unchanged in the completed event, so a
            ' caller can match results to requests.
            Me.InvokeAsync("GetGuestPayments", New Object() {Username, Password, UserID, PropertyID, BookingID, IncludeSecurityDeposits}, Me.GetGuestPaymentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGuestPaymentsOperationCompleted(ByVal arg As Object)
            ' With no subscribers the result is dropped, and no event arguments are built.
            If (Not (Me.GetGuestPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through instead of thrown, so handlers must check
                ' them before reading the result.
                RaiseEvent GetGuestPaymentsCompleted(Me, New GetGuestPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetBalanceDueWeeks", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalanceDueWeeks(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal MCSettings As Boolean, ByVal PropertyID As Integer) As Integer
            Dim results() As Object = Me.Invoke("GetBalanceDueWeeks", New Object() {UserName, Password, MCUserID, MCSettings, PropertyID})
            ' The integer result is unboxed from the first response element.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetBalanceDueWeeksAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal MCSettings As Boolean, ByVal PropertyID As Integer)
            Me.GetBalanceDueWeeksAsync(UserName, Password, MCUserID, MCSettings, PropertyID, Nothing)
        End Sub
        
        Public Overloads Sub GetBalanceDueWeeksAsync(ByVal UserName As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal MCSettings As Boolean, ByVal PropertyID As Integer, ByVal userState As Object)
            ' Same setup as for guest payments, with its own delegate, so completions of the two
            ' operations raise separate events.
            If (Me.GetBalanceDueWeeksOperationCompleted Is Nothing) Then
                Me.GetBalanceDueWeeksOperationCompleted = AddressOf Me.OnGetBalanceDueWeeksOperationCompleted
            End If
            Me.InvokeAsync("GetBalanceDueWeeks", New Object() {UserName, Password, MCUserID, MCSettings, PropertyID}, Me.GetBalanceDueWeeksOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBalanceDueWeeksOperationCompleted(ByVal arg As Object)
            ' The result is dropped when no handler is attached, as in the other completion
            ' callback.
            If (Not (Me.GetBalanceDueWeeksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBalanceDueWeeksCompleted(Me, New GetBalanceDueWeeksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMCAllowOwnerToEditDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCAllowOwnerToEditDetails(ByVal PropertyID As Integer, ByVal LoggedOnUserID As Integer) As Boolean
            ' Only the property ID and the logged-on user ID go into the request; unlike the other
            ' two operations, no username or password is sent.
            Dim results() As Object = Me.Invoke("GetMCAllowOwnerToEditDetails", New Object() {PropertyID, LoggedOnUserID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetMCAllowOwnerToEditDetailsAsync(ByVal PropertyID As Integer, ByVal LoggedOnUserID As Integer)
            ' Forwards to the overload that takes a user state, passing Nothing, as the other
            ' operations do.
            Me.GetMCAllowOwnerToEditDetailsAsync(PropertyID, LoggedOnUserID, Nothing)
        End Sub
        
    End Class
    
End Namespace
