' Stands in for the Cylavio web service: the SOAP 1.1 host. It listens with HttpListener on 127.0.0.1
' and answers each endpoint the way an .asmx page (or the exchange-rate service's basicHttpBinding)
' does: the SOAPAction names the operation, the service object's method of that name receives the
' body's values by parameter name, and the result goes back as <OpResponse><OpResult>, written by
' the same XmlSerializer member mappings the client side uses. An exception becomes a SOAP fault.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports System.Xml.Serialization

Public Class SoapHost

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ReadOnly Listener As New HttpListener
    Private ReadOnly Store As DataStore
    Private ReadOnly Services As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Request and response serializers per service, operation and namespace.
    ''' </summary>
    Private ReadOnly Serializers As New Dictionary(Of String, XmlSerializer())

    ''' <summary>
    ''' The request the operation on this thread answers: its RemoteEndPoint is the caller's address.
    ''' </summary>
    <ThreadStatic> Public Shared Request As HttpListenerRequest

    Public Sub New(ByVal Port As Integer, ByVal Store As DataStore)
        Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Me.Store = Store
    End Sub

    Public Sub AddService(ByVal Path As String, ByVal Service As Object)
        Services(Path) = Service
    End Sub

    Public Sub Start()
        Listener.Start()
        Dim T As New Thread(AddressOf Listen)
        T.IsBackground = True
        T.Start()
    End Sub

    Private Sub Listen()
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            ThreadPool.QueueUserWorkItem(AddressOf Answer, Context)
        Loop
    End Sub

    Private Sub Answer(ByVal State As Object)
        Dim Context As HttpListenerContext = CType(State, HttpListenerContext)
        Dim Service As Object = Nothing
        Request = Context.Request
        Try
            If Context.Request.HttpMethod <> "POST" OrElse Not Services.TryGetValue(Context.Request.Url.AbsolutePath, Service) Then
                Context.Response.StatusCode = 404
                Context.Response.Close()
                Exit Sub
            End If

            Dim Envelope As New XmlDocument
            Envelope.Load(Context.Request.InputStream)
            Dim Operation As XmlElement = Nothing
            For Each Body As XmlNode In Envelope.DocumentElement.ChildNodes
                If Body.LocalName = "Body" AndAlso Body.NamespaceURI = SoapNs Then
                    For Each Child As XmlNode In Body.ChildNodes
                        If Child.NodeType = XmlNodeType.Element Then
                            Operation = CType(Child, XmlElement)
                            Exit For
                        End If
                    Next
                End If
            Next
            If Operation Is Nothing Then Throw New Exception("The request has no SOAP body.")

            ' "http://cylavio.net/GetSettings" names GetSettings; with no SOAPAction the body element does.
            Dim OperationName As String = If(Context.Request.Headers("SOAPAction"), "").Trim(""""c, " "c)
            OperationName = If(OperationName = "", Operation.LocalName, OperationName.Substring(OperationName.LastIndexOf("/"c) + 1))

            Dim Method As MethodInfo = Service.GetType().GetMethod(OperationName, BindingFlags.Public Or BindingFlags.Instance)
            If Method Is Nothing Then Throw New Exception("The operation " & OperationName & " is not provided by this service.")

            Dim Pair() As XmlSerializer = GetSerializers(Service, Method, Operation.NamespaceURI)
            Dim Args() As Object = CType(Pair(0).Deserialize(New XmlNodeReader(Operation)), Object())
            Dim Result As Object
            SyncLock Store.Lock
                Try
                    Result = Method.Invoke(Service, Args)
                Catch ex As TargetInvocationException
                    ' An operation that faults leaves the data as it was.
                    Store.Rollback()
                    Throw ex.InnerException
                End Try
            End SyncLock

            WriteEnvelope(Context, 200, Sub(Writer As XmlWriter)
                                            If Method.ReturnType Is GetType(Void) Then
                                                Pair(1).Serialize(Writer, New Object() {})
                                            Else
                                                Pair(1).Serialize(Writer, New Object() {Result})
                                            End If
                                        End Sub)
        Catch ex As Exception
            Console.WriteLine("Fault: " & ex.Message)
            Try
                WriteEnvelope(Context, 500, Sub(Writer As XmlWriter)
                                                Writer.WriteStartElement("soap", "Fault", SoapNs)
                                                Writer.WriteElementString("faultcode", "soap:Server")
                                                Writer.WriteElementString("faultstring", ex.Message)
                                                Writer.WriteElementString("detail", "")
                                                Writer.WriteEndElement()
                                            End Sub)
            Catch
                Context.Response.Abort()
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Imports the operation's parameters as the members of the request element and its return value
    ''' as OpResult in OpResponse, all in the namespace the request came in; types without a namespace
    ''' of their own get that namespace too.
    ''' </summary>
    Private Function GetSerializers(ByVal Service As Object, ByVal Method As MethodInfo, ByVal Ns As String) As XmlSerializer()
        Dim Key As String = Service.GetType().Name & "|" & Method.Name & "|" & Ns
        SyncLock Serializers
            Dim Pair() As XmlSerializer = Nothing
            If Serializers.TryGetValue(Key, Pair) Then Return Pair

            Dim Importer As New XmlReflectionImporter(Ns)
            Dim Inputs As New List(Of XmlReflectionMember)
            For Each P As ParameterInfo In Method.GetParameters()
                Inputs.Add(New XmlReflectionMember With {.MemberName = P.Name, .MemberType = P.ParameterType})
            Next
            Dim Outputs As New List(Of XmlReflectionMember)
            If Method.ReturnType IsNot GetType(Void) Then
                Outputs.Add(New XmlReflectionMember With {.MemberName = Method.Name & "Result", .MemberType = Method.ReturnType})
            End If
            Dim Mappings() As XmlMapping = {Importer.ImportMembersMapping(Method.Name, Ns, Inputs.ToArray, True),
                                            Importer.ImportMembersMapping(Method.Name & "Response", Ns, Outputs.ToArray, True)}
            Pair = {XmlSerializer.FromMappings({Mappings(0)})(0), XmlSerializer.FromMappings({Mappings(1)})(0)}
            Serializers(Key) = Pair
            Return Pair
        End SyncLock
    End Function

    Private Sub WriteEnvelope(ByVal Context As HttpListenerContext, ByVal StatusCode As Integer, ByVal WriteBody As Action(Of XmlWriter))
        Using Buffer As New MemoryStream
            Using Writer As XmlWriter = XmlWriter.Create(Buffer, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                Writer.WriteStartDocument()
                Writer.WriteStartElement("soap", "Envelope", SoapNs)
                Writer.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                Writer.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
                Writer.WriteStartElement("soap", "Body", SoapNs)
                WriteBody(Writer)
                Writer.WriteEndElement()
                Writer.WriteEndElement()
                Writer.WriteEndDocument()
            End Using
            Context.Response.StatusCode = StatusCode
            Context.Response.ContentType = "text/xml; charset=utf-8"
            Context.Response.ContentLength64 = Buffer.Length
            Buffer.WriteTo(Context.Response.OutputStream)
        End Using
        Context.Response.Close()
    End Sub

End Class
