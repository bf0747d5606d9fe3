Namespace CylavioWS

    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    End Class

End Namespace
