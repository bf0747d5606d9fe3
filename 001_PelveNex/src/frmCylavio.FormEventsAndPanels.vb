' Runs the main ribbon window's life cycle and switches between its content panels. At start-up it
' fills the skin list and restores the window size, the saved sign-in name and password, and the
' grid and dock layouts from the application data folder, then shows the logon panel. On closing
' it asks about an unprocessed invoice batch and then writes layouts and settings back. Panels are
' added once to pnlPanels with AddPanel and shown one at a time with ShowPanel. Most navigation
' methods check the sign-in and property selection, hide the other navigation groups and show
' their own before building content. Layouts saved on closing are written only when no other copy
' of the program is running.
Imports PelveNex.General
Imports DevExpress.XtraSplashScreen
Imports Vintasoft.Twain
Imports DevExpress.XtraBars.Navigation
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.IO.File
Imports Vintasoft.Twain.TwainConstants
Imports System.Linq
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.CodeParser
Imports System.Xml
Imports mshtml
Imports PelveNex.XMLRPC
Imports PelveNex.XMLRPCNoSSL
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports PelveNex.MasterReports
Imports DevExpress.Office.History
Imports System.Deployment.Application
Imports System.Diagnostics
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices
Imports DevExpress.Office.Model
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Devices
Imports System.Text.RegularExpressions
Imports System.Net.Mail
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraMap
Imports DevExpress.XtraExport

Partial Public Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    ''' <summary>
    ''' Registers the bonus skins before listing them, so the combo offers both built-in and bonus
    ''' skins. Some skins are listed under a different label (for example "DevExpress Style" appears
    ''' as "Modern"), so the combo holds display labels, not always the skin names themselves.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        DevExpress.UserSkins.BonusSkins.Register()
        cmbSkin.Items.Clear()
        For Each skin As SkinContainer In SkinManager.Default.Skins
            Dim skinname As String = skin.SkinName
            If skinname = "Money Twins" Then skinname = "Cylavio Default"
            If skinname = "DevExpress Style" Then skinname = "Modern"
            If skinname = "DevExpress Dark Style" Then skinname = "Dark"
            cmbSkin.Items.Add(skinname)
        Next
    End Sub
    ''' <summary>
    ''' Catches Ctrl+S anywhere in the window, even when a child control has focus, and saves all
    ''' settings. &amp;H100 is the Windows key-down message, so the shortcut acts on a key press and
    ''' not on other keyboard messages. Returning True keeps the key from reaching the focused
    ''' control; all other keys go to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message,
                                               ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Ctrl+Z (Windows-specific shortcut for Undo)
        If keyData = (Keys.Control Or Keys.Z) Then
        End If

        If msg.Msg = &H100 Then
            If keyData = (Keys.Control Or Keys.S) Then
                SaveAllSettings()
                Return True
            Else
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    ''' <summary>
    ''' Runs after the window has closed, so the stored size is the final one. All steps share one
    ''' Try whose errors are ignored: if any assignment throws, the later values and the Save call
    ''' are skipped.
    ''' </summary>
    Private Sub frmCylavio2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
     Handles Me.FormClosed
        Try
            My.Settings.CylavioWidth = Me.Width
            My.Settings.CylavioHeight = Me.Height

            My.Settings.UserName = General.Username
            ' The password is stored only when Remember Password is ticked, protected for the
            ' current user (not as plain text). Otherwise the stored value is cleared.
            If PnlAccount.ckRememberPassword.Checked Then
                My.Settings.Password = Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(General.Password), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
            Else
                My.Settings.Password = ""
            End If

            ' LastPropertyID is saved with the other settings so the chosen property is kept for
            ' the next session.
            My.Settings.LastPropertyID = General.PropertyID
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Compares processes by name only, so any second copy of the program, or any other process
    ''' with the same executable name, makes this True. Each call lists the processes again, so the
    ''' answer can change between calls during closing.
    ''' </summary>
    Public Function AnotherInstanceRunning() As Boolean
        Dim pc() As Process = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        If pc.Length > 1 Then
            Return True
        End If
        Return False
    End Function

    ' Mono's close validates every field of the window, the hidden panels' fields too (the account
    ' panel's blank name boxes cancel the close), where Windows validates only the focused one.
    Public Overrides Function ValidateChildren() As Boolean
        ' Mono is recognised by its runtime type being loadable. On the .NET Framework that type
        ' is not found, so the base validation runs unchanged.
        If Type.GetType("Mono.Runtime") Is Nothing Then Return MyBase.ValidateChildren()
        Return Validate()
    End Function

    ''' <summary>
    ''' Closing order: warn about an unprocessed invoice batch, then stop the notification timer
    ''' only if the close goes ahead. After that it saves voicemails, panel layouts, the property
    ''' list layout, settings (when signed in) and the dock, selector and navigation layouts. Panels
    ''' that are Nothing are skipped.
    ''' </summary>
    Private Sub frmCylavio2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
      Handles Me.FormClosing
        ' Both Tables.Count and Rows.Count are checked, so an empty data set or an empty batch
        ' table closes without asking.
        If pnlInvoices IsNot Nothing Then
            If pnlInvoices.dsBatchInvoiceList.Tables.Count > 0 Then
                If pnlInvoices.dsBatchInvoiceList.Tables(0).Rows.Count > 0 Then
                    Dim result As DialogResult = MsgBoxDX(
                        "You have some invoices in the current batch that you have not you processed. " &
                        "If you close Property Manager now, this batch will be cleared and you will have to recreate it again." & vbNewLine &
                        vbNewLine &
                        "Are you sure you would like to exit?", "Invoice Batch", MessageBoxButtons.YesNo,
                        MessageBoxIcon.Warning)
                    ' Cancelling only sets e.Cancel. The saves below still run, so
                    ' layouts and settings are saved even when the window stays open.
                    If result = DialogResult.No Then
                        e.Cancel = True
                    End If
                End If
            End If
        End If
        Try
            ' When the user chooses to stay, the timer keeps running and notifications continue in
            ' the open window.
            If Not e.Cancel Then pnlNotifications.StopTimer()
            If pnlDashboard IsNot Nothing Then
                pnlDashboard.Voicemail1.SaveVoicemails()
            End If

            If pnlBookings IsNot Nothing Then
                ' Each panel layout is written only when this is the sole running copy, so a copy
                ' closing while another runs leaves the layout files as they are.
                If Not AnotherInstanceRunning() Then
                    pnlBookings.SaveLayout()
                End If
            End If
            If pnlQuoter IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    pnlQuoter.SaveGridLayout()
                End If
            End If
            If pnlInvoices IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    pnlInvoices.SaveLayout()
                End If
            End If
            If pnlMCCC IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    pnlMCCC.SaveLayout()
                End If
            End If
            If pnlMCWorksOrder IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    pnlMCWorksOrder.SaveLayout()
                End If
            End If

            If pnlWorksOrder IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    pnlWorksOrder.SaveLayout()
                End If
            End If
            If pnlGetBookings IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    ' This grid's layout is written directly from the panel's grid view to a file
                    ' in the application data folder, not through a panel method.
                    pnlGetBookings.GridViewCRSAdminBookings.SaveLayoutToXml(ApplicationDataFolder & "CRSAdminBookingsLayout.xml")
                End If
            End If
            If pnlShowAllBookings IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    pnlShowAllBookings.SaveBookingsListLayout()
                End If
            End If

            If pnlMCBookingsSchedule IsNot Nothing Then
                If Not AnotherInstanceRunning() Then
                    pnlMCBookingsSchedule.SaveWindowLayout()
                End If
            End If

            SavePropertyListLayout()
            ' SaveAllSettings is skipped when nobody is signed in, for example when the window is
            ' closed from the logon screen.
            If LoggedOn Then
                SaveAllSettings()
            End If

            ' DockLayout.xml and PropertySelectorList.xml written here are the files Load restores
            ' at the next start.
            If Not AnotherInstanceRunning() Then
                DockManager1.SaveLayoutToXml(ApplicationDataFolder & "DockLayout.xml")
                GridViewSelectProperty.SaveLayoutToXml(ApplicationDataFolder & "PropertySelectorList.xml")
                Nav.SaveToXml(ApplicationDataFolder & "navbar.xml")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Dim NavBarClosed As Boolean = False

    ''' <summary>
    ''' The start-up order matters. Navigation changes are batched between BeginUpdate and
    ''' EndUpdate. The account panel is added and the logon screen shown before the menus are
    ''' hidden. ApplicationLoading is cleared before the command line is processed. The wait cursor
    ''' stays on until the last layout has been restored.
    ''' </summary>
    Private Sub frmCylavio2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Nav.BeginUpdate()

        RibbonControl.ApplicationCaption = "Cylavio Property Manager version " & 2014.018D
        picTopLogo.ImageLocation = "http://www.cylavio.com/images/brandedlogoGeneric.png"

        SkinChooser.EditValue = My.Settings.Skin
        UpdateSkin()
        Me.Cursor = Cursors.WaitCursor
        ' Width and height are the values FormClosed stored, so the window reopens at its last
        ' size.
        Me.Width = CInt(My.Settings.CylavioWidth)
        Me.Height = CInt(My.Settings.CylavioHeight)

        ' The account panel is added to pnlPanels first, so it exists before ShowLogon is called.
        AddPanel(PnlAccount)
        ShowLogon()
        Application.DoEvents()
        ' Every property-related navigation item starts hidden; the Show methods below turn on the
        ' group that belongs to the chosen area.
        navPropertyDetailsMenu.Visible = False
        navBarSecureTrack.Visible = False
        navWebsiteSettings.Visible = False
        navBookings.Visible = False
        navQuoteSettings.Visible = False
        navManageProperties.Visible = False
        navEscrow.Visible = False
        navPropertyWebDetails.Visible = False
        navCreditCardDetails.Visible = False
        navOverview.Visible = False
        navUpgrade.Visible = False
        navIP.Visible = False
        navPropertyMap.Visible = False
        Try
            ' The folders are created before any layout file is read or written. CreateDirectory
            ' does nothing for a folder that already exists, and any failure is ignored so
            ' start-up continues.
            My.Computer.FileSystem.CreateDirectory(ApplicationDataFolder)
            My.Computer.FileSystem.CreateDirectory(MyDocumentsFolder)
            My.Computer.FileSystem.CreateDirectory(ReportsFolder)
        Catch

        End Try

        PnlAccount.txtUserName.Text = My.Settings.UserName
        ' The saved password is put back only when SavePassword is set. One saved in plain text
        ' by an earlier version is put back as it is.
        If My.Settings.SavePassword Then
            Try
                PnlAccount.txtPassword.Text = System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(My.Settings.Password), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
            Catch
                PnlAccount.txtPassword.Text = My.Settings.Password
            End Try
        End If
        ' Restores the property chooser's column layout from the file SavePropertyListLayout
        ' writes on closing.
        LoadPropertyListLayout()
        Me.Activate()
        Status("Not Signed in")
        ApplicationLoading = False
        Nav.EndUpdate()
        ' ProcessCommandLine runs after ApplicationLoading is cleared and the navigation update
        ' has ended, so anything it triggers works on a fully loaded window.
        PnlAccount.ProcessCommandLine()
        ' When DockLayoutUpdated is False, the saved dock file is not read and the designer's dock
        ' layout stays.
        If File.Exists(ApplicationDataFolder & "DockLayout.xml") And My.Settings.DockLayoutUpdated Then
            DockManager1.RestoreLayoutFromXml(ApplicationDataFolder & "DockLayout.xml")
            My.Settings.DockLayoutUpdated = True
        End If

        ' If the selector file is missing, the grid keeps its designer layout.
        If File.Exists(ApplicationDataFolder & "PropertySelectorList.xml") Then
            GridViewSelectProperty.RestoreLayoutFromXml(ApplicationDataFolder & "PropertySelectorList.xml")
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes the property chooser grid layout that LoadPropertyListLayout reads. It is skipped
    ''' while another copy runs, and any error is ignored so the closing sequence carries on.
    ''' </summary>
    Sub SavePropertyListLayout()
        Try
            If Not AnotherInstanceRunning() Then
                PL.Properties.View.SaveLayoutToXml(ApplicationDataFolder & "PropertyChooser.xml")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads the layout only when the file exists, and any error while reading it is ignored.
    ''' </summary>
    Sub LoadPropertyListLayout()
        Try
            If (File.Exists(ApplicationDataFolder & "PropertyChooser.xml")) Then
                PL.Properties.View.RestoreLayoutFromXml(ApplicationDataFolder & "PropertyChooser.xml")
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Registers a panel once: it is hidden and set to fill pnlPanels, so it appears only when
    ''' ShowPanel picks it.
    ''' </summary>
    Public Sub AddPanel(ByVal Pnl As System.Windows.Forms.Control)
        Pnl.Visible = False
        Pnl.Dock = DockStyle.Fill
        pnlPanels.Controls.Add(Pnl)
    End Sub

    ''' <summary>
    ''' Shows one panel at a time by hiding every child of pnlPanels and then showing the requested
    ''' one. A control not added through AddPanel is still made visible, but later calls will not
    ''' hide it, because the loop covers only pnlPanels' children. DoEvents lets the new panel paint
    ''' before the caller starts any slow loading.
    ''' </summary>
    Public Sub ShowPanel(ByVal Pnl As System.Windows.Forms.Control)
        For Each OtherPanel As System.Windows.Forms.Control In pnlPanels.Controls
            OtherPanel.Visible = False
        Next
        FormImages.Hide()
        Pnl.Dock = DockStyle.Fill
        Pnl.Visible = True
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Returns to the account area: of the items set here, the account group stays visible, plus
    ''' the SecureTrack group when eUser.MC is set, and the logon screen is shown.
    ''' </summary>
    Public Sub ShowUserAccountMenu()
        navGroupUserAccount.Visible = True
        If eUser.MC Then navBarSecureTrack.Visible = True
        navManageProperties.Visible = False
        navEscrow.Visible = False
        navBookings.Visible = False
        navWebsiteSettings.Visible = False
        navPropertyWebDetails.Visible = False
        navPropertyDetailsMenu.Visible = False
        navQuoteSettings.Visible = False
        ShowLogon()
    End Sub
    ''' <summary>
    ''' Needs a signed-in user but not a selected property. The property web details item is offered
    ''' only when AllowOwnerToEditDetails is True.
    ''' </summary>
    Public Sub ShowWebsiteSettings()
        If Not LoggedOn Then
            ShowNotLoggedIn()
            Exit Sub
        End If
        Status("Loading Website Details")
        Me.Cursor = Cursors.WaitCursor
        navGroupUserAccount.Visible = False
        navBarSecureTrack.Visible = False
        navManageProperties.Visible = False
        navEscrow.Visible = False
        navQuoteSettings.Visible = False
        navBookings.Visible = False
        navWebsiteSettings.Visible = True
        If AllowOwnerToEditDetails = True Then
            navPropertyWebDetails.Visible = True

        Else
            navPropertyWebDetails.Visible = False
        End If
        navPropertyDetailsMenu.Visible = False
        navManageProperties.Visible = False

        ' With access control on and WS_Themes False, no themes page is opened. With access
        ' control off, the themes page opens whatever WS_Themes holds. For example,
        ' EnableAccessControl True with WS_Themes True still opens it.
        If eUser.AccessControl.EnableAccessControl And eUser.AccessControl.WS_Themes = False Then


        Else
            ShowWebThemes()
        End If


        Me.Cursor = Cursors.Default
        Status("")
    End Sub
    ''' <summary>
    ''' Needs both a sign-in and a selected property; PropertyID 0 counts as no property. The quote
    ''' controls are created before ShowGetQuote, and the please-wait box stays up until both are
    ''' done.
    ''' </summary>
    Public Sub ShowQuote()
        If Not LoggedOn Or PropertyID = 0 Then

            ShowNotLoggedIn()
            Exit Sub
        End If
        ShowPleaseWait("Loading ...")
        navManageProperties.Visible = False
        navEscrow.Visible = False
        navBookings.Visible = False
        navWebsiteSettings.Visible = False
        navPropertyWebDetails.Visible = False
        navPropertyDetailsMenu.Visible = False
        navManageProperties.Visible = False
        navGroupUserAccount.Visible = False
        navBarSecureTrack.Visible = False
        navQuoteSettings.Visible = True
        Application.DoEvents()
        CreateQuotesControls()
        Application.DoEvents()
        ' Same access rule as the website themes: the Get Quote page is skipped only when access
        ' control is on and QM_GetQuote is False. The please-wait box is closed either way.
        If eUser.AccessControl.EnableAccessControl And eUser.AccessControl.QM_GetQuote = False Then
        Else
            ShowGetQuote()
        End If
        HidePleaseWait()

    End Sub
    ''' <summary>
    ''' Only the sign-in is checked here, so the module can open with no property selected. In that
    ''' case the property details item is disabled.
    ''' </summary>
    Public Sub ShowManageProperties()
        If LoggedOn = False Then
            MsgBoxDX("You need to log on and add at least one property before you can enter the Management Module",
                "Not logged on", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        navManageProperties.Visible = True
        navBookings.Visible = False
        navWebsiteSettings.Visible = False
        navPropertyWebDetails.Visible = False
        navPropertyDetailsMenu.Visible = False
        navGroupUserAccount.Visible = False
        navBarSecureTrack.Visible = False
        navQuoteSettings.Visible = False

        If PropertyID = 0 Then
            navMCPropertyDetails.Enabled = False
        End If

        ' The escrow item is made visible only for users with eUser.MC set; for other users it
        ' keeps its current visibility.
        If eUser.MC Then navEscrow.Visible = True
        Nav.Refresh()
        Application.DoEvents()
        ' Refresh and DoEvents redraw the navigation bar before CreateMCControls runs, so the new
        ' menu shows while the controls are being built.
        CreateMCControls()
    End Sub

    Public Sub ShowNoPropertiesError()
        Me.Cursor = Cursors.Default
        MsgBoxDX(
            "You must add 1 or more properties before you can use this option. To add a property, click the green + sign in the tool bar at the top of the screen.",
            "No properties", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Bookings need a selected property. The bookings panel is created and shown first, then
    ''' GetBookings fetches the data, and only after that does BindBookings put it into the view.
    ''' </summary>
    Public Sub ShowBookings()
        If Not LoggedOn Or PropertyID = 0 Then

            ShowNotLoggedIn()
            Exit Sub
        End If
        navManageProperties.Visible = False
        navEscrow.Visible = False
        navBookings.Visible = True
        navWebsiteSettings.Visible = False
        navPropertyWebDetails.Visible = False
        navPropertyDetailsMenu.Visible = False
        navManageProperties.Visible = False
        navQuoteSettings.Visible = False
        navGroupUserAccount.Visible = False
        navBarSecureTrack.Visible = False
        Application.DoEvents()
        Nav.Refresh()

        CreateBookingsControls()
        ShowPanel(pnlBookings)
        Application.DoEvents()
        pnlBookings.GetBookings(True)

        pnlBookings.BindBookings()
        lblCurrentPage.Appearance.Image = navBookings.LargeImage
        lblCurrentPage.Text = "  Bookings"
        InfoScreen("infoBookings")

    End Sub

    ''' <summary>
    ''' Switches the navigation bar to the property details group and shows no panel itself; the
    ''' cursor and status are reset once the menus are set.
    ''' </summary>
    Public Sub ShowPropertySettings()
        If Not LoggedOn Or PropertyID = 0 Then

            ShowNotLoggedIn()
            Exit Sub
        End If
        Status("Loading Property Details")
        Me.Cursor = Cursors.WaitCursor
        navGroupUserAccount.Visible = False
        navBarSecureTrack.Visible = False
        navManageProperties.Visible = False
        navEscrow.Visible = False
        navBookings.Visible = False
        navWebsiteSettings.Visible = False
        navPropertyWebDetails.Visible = False
        navPropertyDetailsMenu.Visible = True
        navManageProperties.Visible = False
        navQuoteSettings.Visible = False

        Me.Cursor = Cursors.Default
        Status("")
    End Sub

    Public Sub ShowCylavioWebsite()
        System.Diagnostics.Process.Start("http://www.cylavio.com")
    End Sub


    ''' <summary>
    ''' Creates the help browser, loads the support site into it and shows it as the current panel.
    ''' A support banner page is also loaded into webHints.
    ''' </summary>
    Public Sub ShowSupport()
        CreateWebHelp()
        wbHelp.Browser.Navigate("http://support.cylavio.com")
        wbHelp.Browser.ScrollBarsEnabled = True
        ShowPanel(wbHelp)
        lblCurrentPage.Appearance.Image = navWebsiteSettings.LargeImage
        lblCurrentPage.Text = "  Help / Support"


        webHints.Navigate("http://www.cylavio.com/web/PMLiveBanner/PMLiveBannerSupport.aspx")

    End Sub

    ''' <summary>
    ''' Users whose licence has SupersiteAgentOnly set cannot add users. Otherwise the dialog is
    ''' shown modally and disposed after it closes, and the info screen for creating users follows.
    ''' </summary>
    Public Sub CreateUser()
        If eUser.SupersiteAgentOnly Then
            MsgBoxDX("Your current license does not allow you to add users / owners. Please contact Cylavio for more details.", "Cannot add property", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim f As New frmAddNewUser
            f.ShowDialog()
            f.Dispose()
            InfoScreen("infoUserAccountCreateUser")
        End If
    End Sub

    ''' <summary>
    ''' Rejects saved navigation layouts from before version 2, so the designer layout is kept. Val
    ''' reads only leading digits: "1" gives 1 and is refused, "2" is accepted, and a value with no
    ''' leading digits gives 0 and is refused.
    ''' </summary>
    Private Sub Nav_BeforeLoadLayout(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutAllowEventArgs) _
      Handles Nav.BeforeLoadLayout
        If Val(e.PreviousVersion.ToString) < 2 Then e.Allow = False
    End Sub

    ''' <summary>
    ''' Lets a navigation item be dragged only within its own group: when the target group differs
    ''' from the item's group, the drop is refused. Drag data that is not an item link leaves the
    ''' effect unchanged.
    ''' </summary>
    Private Sub Nav_DragOver(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.ViewInfo.NavBarDragDropEventArgs) _
      Handles Nav.NavDragOver
        Dim m As NavBarItemLink = TryCast(e.Data.GetData(GetType(NavBarItemLink)), NavBarItemLink)
        If m Is Nothing Then Exit Sub
        Dim groupFrom As NavBarGroup = m.Group
        Dim groupTo As NavBarGroup = e.Group
        If groupFrom IsNot groupTo Then e.Effect = DragDropEffects.None
    End Sub
End Class
