' Three xUnit facts drive the program's real main window through the reflection helpers in
' TestSupport. Each fact first signs out any user an earlier test left logged on, then creates a
' fresh temp XML data file and starts the SOAP service on it. Each also starts a MessageBoxCloser,
' which closes message boxes every 200 ms and records their captions and texts; its Finally block
' disposes the closer and deletes the file. StartFirstOrderer runs this class first, while the
' window is still as a fresh start leaves it. SignUp fills in the sign-up dialog from timer ticks
' while the program's CreateUser runs.
Imports System.IO
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' The way in: the main window starts at the account panel's logon screen; a user who signed up
''' through Create New User Account logs on and off; a wrong password is refused.
''' </summary>
Public Class StartAndLogOnTests

    <Fact>
    Public Sub TheMainWindowStartsAtTheLogonScreen()
        ' The program runs once for every test class, so logged-on state from an earlier test
        ' would change the screen checked below.
        SignedOut()
        Dim DataFile As String = NewDataFile("start-test")
        StartService(New CylavioServer.DataStore(DataFile))
        ' The closer starts before the window is shown, so any box raised at startup is closed and
        ' recorded, which the final check of this test would catch.
        Dim Closer As New MessageBoxCloser
        Try
            Dim Main As frmCylavio = MainForm()
            Main.Show()
            ' Pumping messages lets the form's load and show handlers run before their results are
            ' checked.
            Application.DoEvents()

            ' My.MySettings is in the program's assembly, so its shared Default instance is
            ' reached by reflection and read late-bound.
            Dim Settings As Object = GetType(PanelAccount).Assembly.GetType("PelveNex.My.MySettings").GetProperty("Default").GetValue(Nothing)
            Assert.Equal(New Drawing.Size(Settings.CylavioWidth, Settings.CylavioHeight), Main.Size)
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Assert.Same(Member(Of Control)(Main, "pnlPanels"), Account.Parent)
            Assert.True(Account.Visible)
            Assert.True(Member(Of Control)(Account, "pnlLogin").Visible)
            Assert.False(Member(Of Control)(Account, "pnlLoggedOn").Visible)
            Assert.True(Member(Of DevExpress.XtraNavBar.NavBarGroup)(Main, "navGroupUserAccount").Visible)
            Assert.Equal("Not Signed in", Member(Of DevExpress.XtraBars.BarStaticItem)(Main, "lblProgress").Caption)
            Assert.Empty(Closer.Captions)
        Finally
            ' Cleanup sits in Finally so the timer stops and the temp file goes even when an
            ' assertion fails.
            Closer.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

    <Fact>
    Public Sub ASignedUpUserLogsOnAndOff()
        SignedOut()
        Dim DataFile As String = NewDataFile("logon-test")
        Dim Store As New CylavioServer.DataStore(DataFile)
        StartService(Store)
        Dim Closer As New MessageBoxCloser
        Try
            ' Signing up signs the new user on; with no property and none licensed, 001 refuses to add one.
            SignUp("annowner", "pw-ann", "ann@example.com")
            Assert.Contains("Can not add property", Closer.Captions)
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            ' Logging off and clearing the captions means the checks after the next logon see only
            ' that logon's boxes.
            Account.LogOff()
            Closer.Captions.Clear()

            ' The owner's property, as the data holds it.
            Dim UserID As Integer
            ' The store's tables are read and changed under Store.Lock, as the seeding helpers do.
            SyncLock Store.Lock
                ' Single throws unless exactly one row has this name, so a duplicate sign-up fails
                ' the test here.
                UserID = CInt(Store.Table("Users").Rows.Cast(Of DataRow).Single(Function(R) CStr(R("UserName")) = "annowner")("ID"))
                ' ID 7 is distinctive so the property lookup and PropertyID checks below show that
                ' this row was picked.
                Store.Table("Properties").Rows.Add(NewRow(Store, "Properties", New Dictionary(Of String, Object) From {
                    {"ID", 7}, {"UserID", UserID}, {"PropertyName", "Villa Sol"}, {"DatePropertyAdded", Date.Today}}))
                Store.Save()
            End SyncLock

            Dim Main As frmCylavio = MainForm()
            Member(Of Control)(Account, "txtUserName").Text = "annowner"
            Member(Of Control)(Account, "txtPassword").Text = "pw-ann"
            ' Click raises the button's Click through Control.OnClick by reflection, the same
            ' handler a user's click runs.
            Click(Account, "BtnLogOn")
            Assert.Empty(Closer.Captions)
            Assert.True(CBool(GeneralValue("LoggedOn")))
            Assert.Equal(UserID, CInt(GeneralValue("UserID")))
            Assert.StartsWith("annowner - Cylavio Property Manager", Main.Text)
            Assert.True(Member(Of Control)(Account, "pnlLoggedOn").Visible)
            Dim BSPropertyList As BindingSource = Member(Of BindingSource)(Main, "BSPropertyList")
            Assert.Equal(1, BSPropertyList.Count)
            Assert.Equal("Villa Sol", CStr(BSPropertyList.Current("PropertyName")))
            Assert.Equal(7, CInt(Member(Of DevExpress.XtraEditors.GridLookUpEdit)(Main, "PL").EditValue))
            Assert.Equal(7, CInt(GeneralValue("PropertyID")))
            Assert.True(Member(Of Control)(Main, "btnPropertyDetails").Enabled)
            Assert.True(Member(Of Control)(Main, "btnBookingsManager").Enabled)
            Assert.Equal("Advanced Settings", Member(Of Control)(Main, "btnManagementCompany").Text)
            Assert.True(Member(Of DevExpress.XtraNavBar.NavBarItem)(Main, "navEditAccount").Visible)
            Assert.False(Member(Of DevExpress.XtraNavBar.NavBarItem)(Main, "navCreateUser").Visible)

            ' Log Off returns to the logon screen.
            Account.LogOff()
            Assert.False(CBool(GeneralValue("LoggedOn")))
            Assert.False(Member(Of Control)(Account, "pnlLoggedOn").Visible)
            Assert.Equal("Cylavio Property Manager", Main.Text)
            ' Log off unbinds the property list, so no earlier owner's rows stay reachable.
            Assert.Null(BSPropertyList.DataSource)
            Assert.False(Member(Of DevExpress.XtraNavBar.NavBarItem)(Main, "navEditAccount").Visible)
            Assert.Empty(Closer.Captions)
        Finally
            Closer.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefused()
        SignedOut()
        Dim DataFile As String = NewDataFile("refusal-test")
        StartService(New CylavioServer.DataStore(DataFile))
        Dim Closer As New MessageBoxCloser
        Try
            SignUp("bobowner", "pw-bob", "bob@example.com")
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Account.LogOff()
            ' Both lists are cleared so the checks below compare exactly the boxes the failed
            ' logon raises.
            Closer.Captions.Clear()
            Closer.Texts.Clear()

            Member(Of Control)(Account, "txtUserName").Text = "bobowner"
            Member(Of Control)(Account, "txtPassword").Text = "pw-wrong"
            Click(Account, "BtnLogOn")
            ' Exactly one box, captioned Error, must appear; a second box would make these
            ' sequences unequal.
            Assert.Equal({"Error"}, Closer.Captions)
            Assert.Equal({"Username or password incorrect"}, Closer.Texts)
            Assert.False(CBool(GeneralValue("LoggedOn")))
            ' A refused logon leaves UserID at 0.
            Assert.Equal(0, CInt(GeneralValue("UserID")))
            Assert.False(Member(Of Control)(Account, "pnlLoggedOn").Visible)
        Finally
            Closer.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

    ''' <summary>
    ''' Create New User Account: the main window's dialog, filled in and sent as a user does.
    ''' </summary>
    Private Shared Sub SignUp(ByVal UserName As String, ByVal Password As String, ByVal Email As String)
        ' The timer ticks on this UI thread whenever messages are pumped, so it can fill in the
        ' dialog while CreateUser is still running.
        Dim Typist As New Timer With {.Interval = 200}
        AddHandler Typist.Tick, Sub()
                                    Dim Dialog As frmAddNewUser = Application.OpenForms.OfType(Of frmAddNewUser).FirstOrDefault
                                    ' Until the dialog exists and is visible, a tick does nothing
                                    ' and waits 200 ms for the next one.
                                    If Dialog Is Nothing OrElse Not Dialog.Visible Then Exit Sub
                                    ' Stopping first keeps a later tick from filling in and
                                    ' clicking the dialog a second time.
                                    Typist.Stop()
                                    Member(Of Control)(Dialog, "txtFirstName").Text = "Ann"
                                    Member(Of Control)(Dialog, "txtLastName").Text = "Owner"
                                    Member(Of Control)(Dialog, "txtEmailAddress").Text = Email
                                    Member(Of Control)(Dialog, "txtTelephone").Text = "555 0100"
                                    Member(Of Control)(Dialog, "txtNewUserName").Text = UserName
                                    Member(Of Control)(Dialog, "txtNewPassword").Text = Password
                                    Click(Dialog, "btnAddNew")
                                End Sub
        Typist.Start()
        MainForm().CreateUser()
        ' Disposing the timer once CreateUser returns keeps it from ticking into later tests.
        Typist.Dispose()
    End Sub

End Class
