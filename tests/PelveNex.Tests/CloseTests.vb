Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PelveNex

''' <summary>
''' Closing the main window keeps its size in the user settings, and the next start opens at that
''' size; a remembered password is kept there protected for the user, not as plain text. Closing
''' ends the shared run of the program, so this class runs last.
''' </summary>
Public Class CloseTests

    <Fact>
    Public Sub ClosingTheMainWindowSavesItsSizeForTheNextStart()
        SignedOut()
        Dim DataFile As String = NewDataFile("close-test")
        StartService(New CylavioServer.DataStore(DataFile))
        Dim Closer As New MessageBoxCloser
        Try
            Dim Main As frmCylavio = MainForm()
            Main.Show()
            Application.DoEvents()
            Main.Size = New Drawing.Size(1111, 777)
            ' A user's close: the window's close message, as the window system delivers it.
            Dim CloseMessage As Message = Message.Create(Main.Handle, &H10, IntPtr.Zero, IntPtr.Zero)
            GetType(Form).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Main, New Object() {CloseMessage})
            Assert.True(Main.IsDisposed)

            ' The next start reads the settings file again and sizes the new main window from it.
            Dim Settings As Object = GetType(PanelAccount).Assembly.GetType("PelveNex.My.MySettings").GetProperty("Default").GetValue(Nothing)
            Settings.Reload()
            Dim NextMain As frmCylavio = MainForm()
            Assert.NotSame(Main, NextMain)
            NextMain.Show()
            Application.DoEvents()
            Assert.Equal(New Drawing.Size(1111, 777), NextMain.Size)
        Finally
            Closer.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

    <Fact>
    Public Sub ARememberedPasswordIsSavedProtectedNotAsPlainText()
        SignedOut()
        Dim DataFile As String = NewDataFile("remember-test")
        Dim Store As New CylavioServer.DataStore(DataFile)
        SeedCompanyAndOwner(Store)
        StartService(Store)
        Dim Closer As New MessageBoxCloser
        Try
            Dim Main As frmCylavio = MainForm()
            Main.Show()
            Application.DoEvents()
            Dim Account As PanelAccount = GeneralValue("PnlAccount")
            Member(Of DevExpress.XtraEditors.CheckEdit)(Account, "ckRememberPassword").Checked = True
            Member(Of Control)(Account, "txtUserName").Text = "villaowner"
            Member(Of Control)(Account, "txtPassword").Text = "pw-owner"
            Click(Account, "BtnLogOn")
            Assert.True(CBool(GeneralValue("LoggedOn")))
            Dim CloseMessage As Message = Message.Create(Main.Handle, &H10, IntPtr.Zero, IntPtr.Zero)
            GetType(Form).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Main, New Object() {CloseMessage})
            Assert.True(Main.IsDisposed)

            Dim Settings As Object = GetType(PanelAccount).Assembly.GetType("PelveNex.My.MySettings").GetProperty("Default").GetValue(Nothing)
            Settings.Reload()
            Assert.NotEqual("pw-owner", CStr(Settings.Password))
            Assert.Equal("pw-owner", System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(Settings.Password), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)))
        Finally
            Closer.Dispose()
            File.Delete(DataFile)
        End Try
    End Sub

End Class
