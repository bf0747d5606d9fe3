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
        Dim Host As New CylavioServer.SoapHost(Port, Store)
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
    ''' The management company the tests sign on as (user 1, sunnymc; its licence long expired, as
    ''' the stand-in reports for everyone) and its property owner (user 2, villaowner).
    ''' </summary>
    Public Sub SeedCompanyAndOwner(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 1}, {"UserName", "sunnymc"}, {"Password", "pw-test"}, {"FirstName", "Sam"}, {"LastName", "Sunny"},
                {"Email", "mc@example.com"}, {"MC", True}, {"mcname", "Sunny Rentals"}, {"DateAdded", Date.Today.AddYears(-2)}}))
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 2}, {"UserName", "villaowner"}, {"Password", "pw-owner"}, {"FirstName", "Olga"}, {"LastName", "Owner"},
                {"Email", "owner@example.com"}, {"MCUserID", 1}, {"DateAdded", Date.Today.AddYears(-2)}}))
        End SyncLock
    End Sub

    ''' <summary>
    ''' Five bookings of a property in a tax region of sales tax 10% and tourist tax 5% (both on
    ''' every charge but where a booking's own settings say otherwise), arriving in 20 to 60 days,
    ''' each stored with its TotalCharge before tax and extras and its balance due yesterday
    ''' (ID name: before tax, tax, total, paid, due):
    ''' 300 Ava Every: rent 1000, cleaning 100, booking fee 50, pool heat 70 and an extra of 80 from
    '''     no cart item, tourist tax on the rent alone: 1300, 184, 1484, 0, 1484.
    ''' 301 Ben Part: rent 500, cleaning 100: 600, 90, 690, 300, 390.
    ''' 302 Cy PreTax, booked by agent Tia Travel: rent 400: 400, 60, 460, 400, 60.
    ''' 303 Di Full, booked by agent Tia Travel: rent 400: 400, 60, 460, 460, 0.
    ''' 304 Ed Exempt: rent 600, cleaning 50, in tax-exempt category 200 (EX): 650, 0, 650, 0, 650.
    ''' </summary>
    Public Sub SeedTaxedBookings(ByVal Store As CylavioServer.DataStore, ByVal PropertyID As Integer)
        SyncLock Store.Lock
            Store.Table("Properties").Rows.Cast(Of DataRow).Single(Function(P) CInt(P("ID")) = PropertyID)("Location") = "Taxville"
            Store.Table("TaxRegions").Rows.Add(NewRow(Store, "TaxRegions", New Dictionary(Of String, Object) From {
                {"ID", Store.NewID(Store.Table("TaxRegions"))}, {"MCUserID", 1}, {"Location", "Taxville"}, {"SalesTaxRate", 10D}, {"TouristTaxRate", 5D}}))
            Store.Table("BookingCategories").Rows.Add(NewRow(Store, "BookingCategories", New Dictionary(Of String, Object) From {
                {"ID", 200}, {"MCUserID", 1}, {"Code", "EX"}, {"Description", "Exempt"}, {"TaxExempt", True}}))
            For Each B As Object() In {New Object() {300, "Ava Every", 20, 1000D, 100D, 50D, 70D, 0D, ""}, New Object() {301, "Ben Part", 30, 500D, 100D, 0D, 0D, 300D, ""},
                                       New Object() {302, "Cy PreTax", 40, 400D, 0D, 0D, 0D, 400D, "Tia Travel"}, New Object() {303, "Di Full", 50, 400D, 0D, 0D, 0D, 460D, "Tia Travel"},
                                       New Object() {304, "Ed Exempt", 60, 600D, 50D, 0D, 0D, 0D, ""}}
                Store.Table("Bookings").Rows.Add(NewRow(Store, "Bookings", New Dictionary(Of String, Object) From {
                    {"ID", B(0)}, {"PropertyID", PropertyID}, {"Name", B(1)}, {"DateFrom", Date.Today.AddDays(CInt(B(2)))}, {"DateTo", Date.Today.AddDays(CInt(B(2)) + 7)},
                    {"BookingCategory", If(CInt(B(0)) = 304, 200, 14)}, {"BaseRentalAmount", B(3)}, {"BaseCleaningFeeAmount", B(4)}, {"BaseBookingFeeAmount", B(5)},
                    {"BasePoolHeatAmount", B(6)}, {"PoolHeat", CDec(B(6)) > 0}, {"TotalCharge", CDec(B(3)) + CDec(B(4)) + CDec(B(5)) + CDec(B(6))}, {"AgentName", B(8)},
                    {"DateAdded", Date.Today.AddDays(-10)}, {"BalanceDueDate", Date.Today.AddDays(-1)}}))
                If CDec(B(7)) > 0 Then Store.Table("GuestPayments").Rows.Add(NewRow(Store, "GuestPayments", New Dictionary(Of String, Object) From {
                    {"ID", Store.NewID(Store.Table("GuestPayments"))}, {"PropertyID", PropertyID}, {"BookingID", B(0)}, {"PaymentReceivedDate", Date.Today.AddDays(-3)},
                    {"Description", "Payment"}, {"C1Amount", B(7)}}))
            Next
            Store.Table("BookingExtras").Rows.Add(NewRow(Store, "BookingExtras", New Dictionary(Of String, Object) From {
                {"ID", Store.NewID(Store.Table("BookingExtras"))}, {"BookingID", 300}, {"ItemDescription", "Beach cart"}, {"Qty", 1}, {"ItemPrice", 80D}, {"TotalPrice", 80D}}))
            Dim Settings As DataRow = NewRow(Store, "BookingTaxSettings", New Dictionary(Of String, Object) From {{"BookingID", 300}, {"Tax1Percent", 10D}, {"Tax2Percent", 5D}, {"ChargeTax2OnRental", True}})
            For Each Name As String In {"Rental", "CleanFee", "BookingFee", "PoolHeat"}
                Settings("ChargeTax1On" & Name) = True
            Next
            Store.Table("BookingTaxSettings").Rows.Add(Settings)
        End SyncLock
    End Sub

    ''' <summary>
    ''' The company's SecureTrack on, with its office manager: staff user 7, Mia Manager (password
    ''' staff-pw), an administrator with every right.
    ''' </summary>
    Public Sub SeedOfficeManager(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            Store.Table("Users").Rows.Cast(Of DataRow).Single(Function(R) CInt(R("ID")) = 1)("EnableAccessControl") = True
            Dim Staff As DataRow = NewRow(Store, "AccessControl", New Dictionary(Of String, Object) From {
                {"AccessControlID", 7}, {"UserID", 1}, {"Description", "Mia Manager"}, {"UserPassword", "staff-pw"}, {"Administrator", True}})
            For Each Flag As String In CylavioServer.DataStore.AccessFlags()
                Staff(Flag) = True
            Next
            Store.Table("AccessControl").Rows.Add(Staff)
        End SyncLock
    End Sub

    ''' <summary>
    ''' An owner of his own, with no management company: user 5, selfowner (password pw-self).
    ''' </summary>
    Public Sub SeedSelfOwner(ByVal Store As CylavioServer.DataStore)
        SyncLock Store.Lock
            Store.Table("Users").Rows.Add(NewRow(Store, "Users", New Dictionary(Of String, Object) From {
                {"ID", 5}, {"UserName", "selfowner"}, {"Password", "pw-self"}, {"FirstName", "Sia"}, {"LastName", "Self"},
                {"Email", "sia@example.com"}, {"DateAdded", Date.Today.AddYears(-1)}}))
        End SyncLock
    End Sub

    ''' <summary>
    ''' The main window shown and the owner of his own (SeedSelfOwner) logged on in it.
    ''' </summary>
    Public Function SelfOwnerSignedOn() As frmCylavio
        Dim Main As frmCylavio = MainForm()
        Main.Show()
        Dim Account As PanelAccount = GeneralValue("PnlAccount")
        Assert.Equal("5", Account.LogOn("selfowner", "pw-self", "", False))
        Return Main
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
    ''' through the program's own Log Off. Earlier tests' web browsers are finalized now: under Mono
    ''' one finalized later, between a new browser's creation and its first page, leaves that browser
    ''' without navigation (NullReferenceException in WebBrowser.Navigate).
    ''' </summary>
    Public Sub SignedOut()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        If CBool(GeneralValue("LoggedOn")) Then CType(GeneralValue("PnlAccount"), PanelAccount).LogOff()
    End Sub

    ''' <summary>
    ''' The user signed on set past the licence check, in this process only.
    ''' </summary>
    Public Function PastTheLicenceCheck() As CylavioS.SecureUsers
        Dim User As CylavioS.SecureUsers = GeneralValue("eUser")
        User.MC = True
        User.VersionDetails.MCVersionExpiryDate = Date.Today.AddYears(1)
        SetGeneral("DemoMode", False)
        Return User
    End Function

    ''' <summary>
    ''' A real logon of the company (its licence has expired, so 001 turns demo mode on), then past
    ''' the licence check in this process only.
    ''' </summary>
    Public Function SignOnPastLicence(ByVal Password As String, ByVal StaffPassword As String) As PanelAccount
        Dim Account As PanelAccount = GeneralValue("PnlAccount")
        Assert.Equal("1", Account.LogOn("sunnymc", Password, StaffPassword, False))
        Assert.True(CBool(GeneralValue("DemoMode")))
        PastTheLicenceCheck()
        Return Account
    End Function

    ''' <summary>
    ''' The main window shown, the company (SeedCompanyAndOwner) signed on in it as its office
    ''' manager (SeedOfficeManager) past the licence check, in this process only, and its
    ''' management-company view opened; the logon's message boxes are forgotten.
    ''' </summary>
    Public Function OfficeManagerSignedOn(ByVal Captions As List(Of String), ByVal Texts As List(Of String)) As frmCylavio
        Dim Main As frmCylavio = MainForm()
        Main.Show()
        SignOnPastLicence("pw-test", "staff-pw")
        Click(Main, "btnManagementCompany")
        ' The expired licence's notice at logon.
        Captions.Clear()
        Texts.Clear()
        Return Main
    End Function

    ''' <summary>
    ''' The company logs on in the main window (the program leaves MC mode: the licence has expired)
    ''' and is then set past the licence check, in this process only; the logon's message boxes
    ''' are forgotten.
    ''' </summary>
    Public Function CompanyPastTheLicenceCheck(ByVal Captions As List(Of String), ByVal Texts As List(Of String)) As frmCylavio
        Dim Main As frmCylavio = MainForm()
        Main.Show()
        Dim Account As PanelAccount = GeneralValue("PnlAccount")
        Assert.Equal("1", Account.LogOn("sunnymc", "pw-test", "", False))
        Dim User As CylavioS.SecureUsers = GeneralValue("eUser")
        Assert.False(User.MC)
        Assert.True(CBool(GeneralValue("DemoMode")))
        Assert.Contains("MC Version Expired", Captions)
        Captions.Clear()
        Texts.Clear()
        PastTheLicenceCheck()
        Assert.Equal(10, CInt(GeneralValue("PropertyID")))
        Return Main
    End Function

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

    ''' <summary>
    ''' Clicks a link of the main window's side menu, as the user does.
    ''' </summary>
    Public Sub ClickNav(ByVal Main As frmCylavio, ByVal ItemName As String)
        Dim Nav As DevExpress.XtraNavBar.NavBarControl = Member(Of DevExpress.XtraNavBar.NavBarControl)(Main, "Nav")
        Dim Link As DevExpress.XtraNavBar.NavBarItemLink = Nav.Groups.Cast(Of DevExpress.XtraNavBar.NavBarGroup).
            SelectMany(Function(G) G.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)).First(Function(L) String.Equals(L.Item.Name, ItemName, StringComparison.OrdinalIgnoreCase))
        GetType(DevExpress.XtraNavBar.NavBarControl).GetMethod("PerformLinkClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Nav, New Object() {Link})
        Application.DoEvents()
    End Sub

    Public Function Edit(ByVal Panel As Object, ByVal Name As String) As DevExpress.XtraEditors.BaseEdit
        Return Member(Of DevExpress.XtraEditors.BaseEdit)(Panel, Name)
    End Function

    Public Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(AllControls(C)))
    End Function

    ''' <summary>
    ''' Selects the tab pages a control sits on, as the user clicks them.
    ''' </summary>
    Public Sub ShowPageOf(ByVal C As Control)
        Dim Pages As New List(Of TabPage)
        Dim P As Control = C.Parent
        While P IsNot Nothing
            If TypeOf P Is TabPage Then Pages.Insert(0, CType(P, TabPage))
            P = P.Parent
        End While
        For Each Page As TabPage In Pages
            CType(Page.Parent, TabControl).SelectedTab = Page
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Answers Yes to the program's message boxes and keeps their texts.
    ''' </summary>
    Public Function AnswerYes(ByVal Texts As List(Of String)) As Timer
        Dim Ticker As New Timer With {.Interval = 200}
        AddHandler Ticker.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(M) M.GetType().Name = "MessageBoxForm").ToList
                                        Dim Text As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                        Texts.Add(If(Text Is Nothing, "", CStr(Text.GetValue(F))))
                                        F.DialogResult = DialogResult.Yes
                                    Next
                                End Sub
        Ticker.Start()
        Return Ticker
    End Function

    ''' <summary>
    ''' Shows a panel in a window of its own, filling it; the caller disposes the window.
    ''' </summary>
    Public Function Host(ByVal Panel As Control) As Form
        Dim Window As New Form With {.Width = 1200, .Height = 800}
        Panel.Dock = DockStyle.Fill
        Window.Controls.Add(Panel)
        Window.Show()
        Application.DoEvents()
        Return Window
    End Function

    ''' <summary>
    ''' The captions of the print previews the program shows while it does this, each closed.
    ''' </summary>
    Public Function PrintPreviews(ByVal Action As Action) As String()
        Dim Shown As New List(Of String)
        Using Previews As New FormAnswerer(Function(F) F.Text.StartsWith("Print Preview"), Sub(F)
                                                                                               Shown.Add(F.Text)
                                                                                               F.Close()
                                                                                           End Sub)
            Action()
        End Using
        Return Shown.ToArray
    End Function

End Module

''' <summary>
''' A test's own data file, seeded and served by the service stand-in, with no one signed in; the
''' program's message boxes are handled by Boxes (a MessageBoxCloser, MessageBoxAnswerer ...).
''' Disposing signs out and deletes the data file.
''' </summary>
Friend Class ServiceJob(Of TBoxes As {IDisposable, New})
    Implements IDisposable

    Public ReadOnly Store As CylavioServer.DataStore
    Public ReadOnly Boxes As TBoxes
    Private ReadOnly DataFile As String

    Public Sub New(ByVal Prefix As String, ByVal Seed As Action(Of CylavioServer.DataStore))
        SignedOut()
        DataFile = NewDataFile(Prefix)
        Store = New CylavioServer.DataStore(DataFile)
        Seed(Store)
        StartService(Store)
        Boxes = New TBoxes
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SignedOut()
        Boxes.Dispose()
        File.Delete(DataFile)
    End Sub
End Class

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

''' <summary>
''' Answers the message boxes the program shows as a user who agrees: Yes (or OK) is clicked, and
''' their captions and texts are kept.
''' </summary>
Friend Class MessageBoxAnswerer
    Implements IDisposable

    Public ReadOnly Captions As New List(Of String)
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private ReadOnly Ticker As New Timer With {.Interval = 200}

    Public Sub New()
        AddHandler Ticker.Tick, AddressOf Answer
        Ticker.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            If F.GetType().Name <> "MessageBoxForm" OrElse Not F.Visible OrElse Not Answered.Add(F) Then Continue For
            Captions.Add(F.Text)
            ' Mono's message box keeps its text in this field.
            Dim Text As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Texts.Add(If(Text Is Nothing, "", CStr(Text.GetValue(F))))
            Dim Agree As Button = F.Controls.OfType(Of Button).FirstOrDefault(Function(B) B.Text.Replace("&", "") = "Yes")
            If Agree Is Nothing Then Agree = F.Controls.OfType(Of Button).FirstOrDefault(Function(B) B.Text.Replace("&", "") = "OK")
            If Agree IsNot Nothing Then Agree.PerformClick() Else F.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>
''' Answers the program's message boxes (they would wait for a user) and keeps their captions and
''' texts: a box whose text holds an answer's words gets that answer, any other is closed.
''' </summary>
Friend Class MessageBoxAnswers
    Implements IDisposable

    Public ReadOnly Captions As New List(Of String)
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answers As New List(Of KeyValuePair(Of String, DialogResult))
    Private ReadOnly Ticker As New Timer With {.Interval = 200}

    Public Sub New()
        AddHandler Ticker.Tick, AddressOf AnswerMessageBoxes
        Ticker.Start()
    End Sub

    Public Sub Answer(ByVal Words As String, ByVal Result As DialogResult)
        Answers.Add(New KeyValuePair(Of String, DialogResult)(Words, Result))
    End Sub

    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(M) M.GetType().Name = "MessageBoxForm").ToList
            ' Mono's message box keeps its text in this field.
            Dim Field As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim Text As String = If(Field Is Nothing, "", CStr(Field.GetValue(F)))
            If Not F.Visible OrElse F.DialogResult <> DialogResult.None Then Continue For
            Captions.Add(F.Text)
            Texts.Add(Text)
            Dim Reply = Answers.FirstOrDefault(Function(A) Text.Contains(A.Key))
            If Reply.Key Is Nothing Then F.Close() Else F.DialogResult = Reply.Value
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
