' Stands in for the Cylavio web service: the website analytics login of /CylavioS.asmx. Cylavio
' arranges that login with a customer as a service of its own; the stand-in has arranged it for no
' account, so every account is told it has not been set up.
Imports System.Xml.Serialization

Partial Public Class CylavioSService

    ''' <summary>
    ''' The signed-in account's analytics login: User "" for an account without one (all of them).
    ''' </summary>
    Public Function GetGoogleDetails(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer) As strucGoogle
        SyncLock Store.Lock
            Store.SignedIn(UserName, password, UserID)
            Return New strucGoogle With {.User = "", .Password = ""}
        End SyncLock
    End Function

End Class

<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class strucGoogle
    Public User As String
    Public Password As String
End Class
