Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' What the tests of 001's jobs share: the service stand-in started in the test process, 001's
''' module General and main form (Friend in its assembly), the controls of its forms and panels,
''' and the message boxes the program shows.
''' </summary>
Friend Module TestSupport

    ''' <summary>
    ''' Starts the service stand-in on a free port with this data and points 001's proxies at it.
    ''' </summary>
    Public Sub StartService(ByVal Store As CylavioServer.DataStore)
        Dim Port As Integer = FreePort()
        Dim Host As New CylavioServer.SoapHost(Port)
        Host.AddService("/Cylavio.asmx", New CylavioServer.CylavioService(Store))
        Host.AddService("/CylavioS.asmx", New CylavioServer.CylavioSService(Store))
        Host.Start()
        GeneralValue("VS").Url = "http://127.0.0.1:" & Port & "/Cylavio.asmx"
        GeneralValue("Cylavio").Url = "http://127.0.0.1:" & Port & "/CylavioS.asmx"
    End Sub

    ''' <summary>
    ''' A data file of its own for one test.
    ''' </summary>
    Public Function NewDataFile(ByVal Prefix As String) As String
        Return Path.Combine(Path.GetTempPath(), Prefix & "-" & Guid.NewGuid().ToString("N") & ".xml")
    End Function

    Public Function NewRow(ByVal Store As CylavioServer.DataStore, ByVal TableName As String, ByVal Values As Dictionary(Of String, Object)) As DataRow
        Dim R As DataRow = Store.Table(TableName).NewRow
        For Each V As KeyValuePair(Of String, Object) In Values
            R(V.Key) = V.Value
        Next
        Return R
    End Function

    ''' <summary>
    ''' A field of 001's module General (Friend in its assembly): the proxies and the logged-on state.
    ''' </summary>
    Public Function GeneralValue(ByVal Name As String) As Object
        Return GeneralField(Name).GetValue(Nothing)
    End Function

    Public Sub SetGeneral(ByVal Name As String, ByVal Value As Object)
        GeneralField(Name).SetValue(Nothing, Value)
    End Sub

    Public Function GeneralField(ByVal Name As String) As FieldInfo
        Dim General As Type = GetType(PanelAccount).Assembly.GetType("PelveNex.General")
        Return General.GetField(Name, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
    End Function

    ''' <summary>
    ''' The program's main form: the default instance (My.Forms.frmCylavio) its code works on, in
    ''' the program started as its users start it, with no command line (not the test host's).
    ''' </summary>
    Public Function MainForm() As frmCylavio
        Dim MyProject As Type = GetType(PanelAccount).Assembly.GetType("PelveNex.My.MyProject")
        Dim App As Object = MyProject.GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).
            SetValue(App, New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))
        Dim Forms As Object = MyProject.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return CType(Forms.GetType().GetProperty("frmCylavio").GetValue(Forms), frmCylavio)
    End Function

    ''' <summary>
    ''' The program as no one is signed in: a user an earlier test left signed in is signed off
    ''' through the program's own Log Off.
    ''' </summary>
    Public Sub SignedOut()
        If CBool(GeneralValue("LoggedOn")) Then CType(GeneralValue("PnlAccount"), PanelAccount).LogOff()
    End Sub

    Public Function FreePort() As Integer
        Dim L As New TcpListener(IPAddress.Loopback, 0)
        L.Start()
        Dim Port As Integer = CType(L.LocalEndpoint, IPEndPoint).Port
        L.Stop()
        Return Port
    End Function

    ''' <summary>
    ''' One of a form's or panel's designer controls (Friend in 001's assembly).
    ''' </summary>
    Public Function Member(Of T)(ByVal Panel As Object, ByVal Name As String) As T
        Return CType(Panel.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Panel), T)
    End Function

    ''' <summary>
    ''' Clicks a button of the panel, also one that sits in a drop-down popup.
    ''' </summary>
    Public Sub Click(ByVal Panel As Object, ByVal Name As String)
        Dim Button As Control = Member(Of Control)(Panel, Name)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Button, New Object() {EventArgs.Empty})
    End Sub

End Module

''' <summary>
''' Closes the message boxes the program shows (they would wait for a user) and keeps their
''' captions and texts.
''' </summary>
Friend Class MessageBoxCloser
    Implements IDisposable

    Public ReadOnly Captions As New List(Of String)
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Ticker As New Timer With {.Interval = 200}

    Public Sub New()
        AddHandler Ticker.Tick, AddressOf CloseMessageBoxes
        Ticker.Start()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            If F.GetType().Name = "MessageBoxForm" Then
                Captions.Add(F.Text)
                ' Mono's message box keeps its text in this field.
                Dim Text As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Texts.Add(If(Text Is Nothing, "", CStr(Text.GetValue(F))))
                F.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>
''' Answers the forms the program shows modally (they would wait for a user): each open form that
''' Picks accepts is handed once to Answer, which fills it in, clicks its buttons or closes it.
''' </summary>
Friend Class FormAnswerer
    Implements IDisposable

    Private ReadOnly Picks As Func(Of Form, Boolean)
    Private ReadOnly Answer As Action(Of Form)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private ReadOnly Ticker As New Timer With {.Interval = 200}
    Private Busy As Boolean

    Public Sub New(ByVal Picks As Func(Of Form, Boolean), ByVal Answer As Action(Of Form))
        Me.Picks = Picks
        Me.Answer = Answer
        AddHandler Ticker.Tick, AddressOf AnswerForms
        Ticker.Start()
    End Sub

    Private Sub AnswerForms(ByVal sender As Object, ByVal e As EventArgs)
        If Busy Then Exit Sub
        Busy = True
        Try
            For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                If Not Answered.Contains(F) AndAlso Picks(F) Then
                    Answered.Add(F)
                    Answer(F)
                End If
            Next
        Finally
            Busy = False
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
