' Handles the main form's ribbon, toolbar, navigation bar and button events, and holds helpers for
' adding properties, resizing images, opening preview web pages and applying the chosen skin. Most
' click handlers first check that a property is selected (PropertyID not 0), call SaveAllSettings,
' and then call a Show… method that builds and displays the right panel. The two menu toggles keep
' their hidden or visible state between calls, and each shows its hint alert only the first time
' it hides its menu. UpdateSkin stores the user's skin choice, maps it to a look-and-feel skin
' name and recolours the toolbar to match.
Imports DevExpress.XtraNavBar
Imports WinFormHtmlEditor
Imports WinFormHtmlEditor.BaseClasses
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports DevExpress.XtraEditors

Partial Public Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Checks run in a fixed order: demo mode, then the supersite agent-only license, then the
    ''' property count limit, and only after all three pass is the wizard opened, and then only for
    ''' users whose eUser.MC flag is set.
    ''' </summary>
    Public Sub AddNewProperty()
        If DemoMode Then Exit Sub

        'Disable for supersites licensing
        If eUser.SupersiteAgentOnly = True Then
            MsgBoxDX("Your current license does not allow you to add properties. Please contact Cylavio for more details.",
                     "Cannot add property",
                     MessageBoxButtons.OK,
                     MessageBoxIcon.Information)

            Exit Sub
        End If

        ' The limit is measured against the rows already loaded into the "Properties" table, so
        ' the count is only as current as dsPropertyList.
        Dim CountOfProperties As Integer = dsPropertyList.Tables("Properties").Rows.Count

        ' Uses >= so the limit is inclusive: with MaxProperties 5 and 5 rows loaded, the user is
        ' blocked from adding a sixth.
        If CountOfProperties >= eUser.VersionDetails.MaxProperties Then
            MsgBoxDX("Can not add any more properties as you are only licensed for " & eUser.VersionDetails.MaxProperties & " properties. To add more properties you must upgrade to the Enterprise version of Property Manager.",
                     "Can not add property",
                     MessageBoxButtons.OK,
                     MessageBoxIcon.Information)

            Exit Sub
        End If

        If eUser.MC Then
            Dim frmAddProp As New frmAddPropertyWizard
            frmAddProp.ShowDialog()
            ' The wizard is shown modally, so Dispose runs only after the user closes it.
            frmAddProp.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Writes a JPEG scaled to fit the given bound, or copies the file unchanged when it already
    ''' fits; always returns "OK" on completion. Compression is passed to the JPEG encoder as the
    ''' quality value.
    ''' </summary>
    Public Function ResizeImage(Filename As String, OutPutFile As String, MaxWidth As Integer, MaxHeight As Integer, Optional ByVal Compression As Long = 90) As String
        Dim ResizedBitmap As Bitmap
        Dim Resize As Bitmap
        Dim g As Graphics
        Dim ResizedHeight, ResizedWidth As Integer
        Dim Portrait As Boolean
        Dim encoderParameter As EncoderParameter
        Dim encoderParameters As EncoderParameters
        Dim jpgImageCodecInfo As ImageCodecInfo

        Resize = New Bitmap(Filename)
        Dim ImgWidth As Integer = Resize.Width
        Dim ImgHeight As Integer = Resize.Height
        ' Portrait is set True when the image is wider than it is tall; that flag then decides
        ' whether width or height is the side that gets scaled.
        If ImgWidth > ImgHeight Then
            Portrait = True
        Else
            Portrait = False
        End If

        If MaxWidth > 0 Then
            ' In VB And binds tighter than Or, so this reads (Portrait and width fits) Or (not
            ' Portrait and height fits). The original bitmap is disposed before FileCopy so the
            ' source file is no longer locked by GDI+.
            If Portrait = True And ImgWidth <= MaxWidth Or Portrait = False And ImgHeight <= MaxHeight Then
                Resize.Dispose()
                FileCopy(Filename, OutPutFile)
                Return "OK"
            End If
        End If


        ' With MaxWidth 0 the copy shortcut above is skipped and the image is always scaled to
        ' MaxHeight. Example: a 2000x1000 image with MaxWidth 800 has Portrait True, so the width
        ' becomes 800 and the height becomes CInt(800 / 2000 * 1000) = 400.
        If MaxWidth > 0 Then
            If Portrait = True Then
                ResizedWidth = MaxWidth
                ResizedHeight = CInt(MaxWidth / ImgWidth * ImgHeight)
            Else
                ResizedHeight = MaxHeight
                ResizedWidth = CInt(MaxHeight / ImgHeight * ImgWidth)
            End If
        Else
            ResizedHeight = MaxHeight
            ResizedWidth = CInt(MaxHeight / ImgHeight * ImgWidth)

        End If

        ResizedBitmap = New Bitmap(ResizedWidth, ResizedHeight)
        g = Graphics.FromImage(ResizedBitmap)
        g.InterpolationMode = InterpolationMode.HighQualityBilinear
        g.CompositingQuality = CompositingQuality.HighQuality
        ' Drawing into a new bitmap of the target size performs the actual scaling; the source
        ' bitmap is released straight after, so the input file can be overwritten if OutPutFile
        ' equals Filename.
        g.DrawImage(Resize, 0, 0, ResizedWidth, ResizedHeight)
        g.Dispose()
        Resize.Dispose()

        ' A single EncoderParameters entry carries the quality setting into Bitmap.Save together
        ' with the JPEG codec found by GetEncoderInfo.
        encoderParameter = New EncoderParameter(Encoder.Quality, Compression)
        encoderParameters = New EncoderParameters(1)
        encoderParameters.Param(0) = encoderParameter
        jpgImageCodecInfo = GetEncoderInfo("image/jpeg")
        ResizedBitmap.Save(OutPutFile, jpgImageCodecInfo, encoderParameters)
        ResizedBitmap.Dispose()
        Return "OK"
    End Function

    ''' <summary>
    ''' Scans the installed GDI+ encoders linearly and returns the first whose MIME type matches
    ''' exactly, or Nothing when none matches.
    ''' </summary>
    Private Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders() As ImageCodecInfo
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then Return encoders(j)
        Next j
        Return Nothing
    End Function

    ''' <summary>
    ''' The four mouse handlers swap between three images: state 1 on hover, state 2 while pressed,
    ''' and state 0 on leave or release.
    ''' </summary>
    Private Sub btnAddProperty_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAddProperty.MouseDown
        btnAddProperty.Image = My.Resources.add_SM_state_2
    End Sub

    Private Sub btnAddProperty_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddProperty.MouseEnter
        btnAddProperty.Image = My.Resources.add_SM_state_1
    End Sub

    Private Sub btnAddProperty_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddProperty.MouseLeave
        btnAddProperty.Image = My.Resources.add_SM_state_0
    End Sub

    Private Sub btnAddProperty_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAddProperty.MouseUp
        btnAddProperty.Image = My.Resources.add_SM_state_0
    End Sub

    ''' <summary>
    ''' Same three-state image scheme as the add button, using the delete images.
    ''' </summary>
    Private Sub btnDeleteProperty_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDeleteProperty.MouseDown
        btnDeleteProperty.Image = My.Resources.delete_SM_state_2
    End Sub


    Private Sub btnDeleteProperty_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteProperty.MouseEnter
        btnDeleteProperty.Image = My.Resources.delete_SM_state_1
    End Sub

    Private Sub btnDeleteProperty_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteProperty.MouseLeave
        btnDeleteProperty.Image = My.Resources.delete_SM_state_0
    End Sub

    Private Sub btnDeleteProperty_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDeleteProperty.MouseUp
        btnDeleteProperty.Image = My.Resources.delete_SM_state_0
    End Sub

    Private Sub altAlert_AlertClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles altAlert.AlertClick
        ' The click is routed by exact caption text, so the caption used when this alert is raised
        ' must match this string character for character.
        If e.Info.Caption = "You have overlapping bookings" Then
            ShowBookings()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when logged on with a user and a property selected. It returns early if
    ''' WebsitePreviewURL is empty, otherwise saves all settings and opens LiveBrochurePreviewURL in
    ''' the default browser.
    ''' </summary>
    Public Sub ShowPreviewFlash()

        If LoggedOn = True And UserID > 0 And PropertyID > 0 Then
            If WebsitePreviewURL = "" Then Exit Sub
            SaveAllSettings()
            Process.Start(LiveBrochurePreviewURL)
        End If
    End Sub

    ''' <summary>
    ''' Settings are saved before the browser opens, so the preview reflects the current edits.
    ''' </summary>
    Public Sub ShowPreviewWebsite(Optional ByVal PID As Integer = 0, Optional ByVal DescriptionSetID As Integer = 0)

        If LoggedOn = True And UserID > 0 Then
            If WebsitePreviewURL = "" Then Exit Sub
            SaveAllSettings()
            Dim OpenURL As String = WebsitePreviewURL
            ' The DID parameter is only added when a PID is given. Example: PID 12 and
            ' DescriptionSetID 3 give WebsitePreviewURL & "/details.aspx?PID=12&DID=3"; with PID 0
            ' the bare preview URL is opened.
            If PID > 0 Then
                OpenURL = WebsitePreviewURL & "/details.aspx?PID=" & PID
                If DescriptionSetID > 0 Then OpenURL = OpenURL & "&DID=" & DescriptionSetID
            End If

            Process.Start(OpenURL)
        End If
    End Sub

    ''' <summary>
    ''' The application button flips both the navigation bar and the top menu in a single click.
    ''' </summary>
    Private Sub RibbonControl_ApplicationButtonClick(sender As System.Object, e As System.EventArgs) Handles RibbonControl.ApplicationButtonClick
        ToggleNavigationMenu()
        ToggleNavMenu()

    End Sub

    Private Sub LiveWebPreview_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles LiveWebPreview.ItemClick
        ShowPreviewWebsite()
    End Sub

    Private Sub BarButtonPreviewMediaPlayer_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPreviewMediaPlayer.ItemClick
        ShowPreviewFlash()
    End Sub

    Private Sub BarButtonQuote_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonQuote.ItemClick
        If PropertyID = 0 Then
            ShowNoPropertiesError()
        Else
            frmPopupQuote.Show()
        End If
    End Sub

    Private Sub BarButtonDashboard_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDashboard.ItemClick
        If PropertyID = 0 Then
            ShowNoPropertiesError()
        Else
            SaveAllSettings()
            ShowDashboard()
        End If
    End Sub


    Private Sub btnWebsiteEditor_Click(sender As System.Object, e As System.EventArgs) Handles btnWebsiteEditor.Click
        SaveAllSettings()
        ShowWebsiteSettings()
        CreateWebEditorControls()
    End Sub

    ''' <summary>
    ''' Saves and builds the property details controls, then lets pending UI messages run so the new
    ''' controls can paint before the location view is shown.
    ''' </summary>
    Private Sub btnPropertyDetails_Click(sender As System.Object, e As System.EventArgs) Handles btnPropertyDetails.Click
        If PropertyID = 0 Then
            ShowNoPropertiesError()
        Else
            ShowPropertySettings()
            SaveAllSettings()
            CreatePropertyDetailsControls()
            Application.DoEvents()

            ' When access control is enabled and WS_Themes is off, the location view and page
            ' caption are skipped; the address info screen below is set in both cases.
            If eUser.AccessControl.EnableAccessControl = True And eUser.AccessControl.WS_Themes = False Then
            Else
                ShowPropertyLocation()

                lblCurrentPage.Appearance.Image = navPropertyDetailsMenu.LargeImage
                lblCurrentPage.Text = "  Property Name"

                InfoScreen("infoPropertyDetailsPropertyName")
            End If

            InfoScreen("infoPropertyDetailsAddress")
        End If

    End Sub
    Private Sub btnManagementCompany_Click(sender As System.Object, e As System.EventArgs) Handles btnManagementCompany.Click
        SaveAllSettings()
        ShowManageProperties()
    End Sub

    Private Sub btnBookingsManager_Click(sender As System.Object, e As System.EventArgs) Handles btnBookingsManager.Click
        If PropertyID = 0 Then
            ShowNoPropertiesError()
        Else
            SaveAllSettings()
            ShowBookings()
        End If
    End Sub

    Private Sub btnQuotesManager_Click(sender As System.Object, e As System.EventArgs) Handles btnQuotesManager.Click
        If PropertyID = 0 Then
            ShowNoPropertiesError()
        Else
            SaveAllSettings()
            ShowQuote()
        End If
    End Sub

    Private Sub btnWelcomeCenter_Click(sender As System.Object, e As System.EventArgs) Handles btnWelcomeCenter.Click
        ShowSupport()
    End Sub

    Private Sub btnUserAccount_Click(sender As System.Object, e As System.EventArgs) Handles btnUserAccount.Click
        SaveAllSettings()
        ShowUserAccountMenu()
    End Sub

    Private Sub picTopLogo_Click(sender As System.Object, e As System.EventArgs) Handles picTopLogo.Click
        ShowWebsite()
    End Sub

    ''' <summary>
    ''' The WaitCursor stays in place while the domain name is looked up through VS.GetDomainName.
    ''' </summary>
    Public Sub ShowWebsite()
        If Not LoggedOn Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Dim wUrl As String = VS.GetDomainName(eUser.MCUserID)
        wUrl = "http://" & wUrl.Replace("http://", "")
        Process.Start(wUrl)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub barShowGettingStarted_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barShowGettingStarted.ItemClick
        frmPopupHelp.Show()
    End Sub

    Private Sub btnInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnConceptLabs.Click
        ShowConceptLabMessage()

    End Sub

    ''' <summary>
    ''' The concepts dialog is opened only when the message dialog returns OK; any other result
    ''' simply ends here.
    ''' </summary>
    Public Sub ShowConceptLabMessage()

        If frmConceptLabMessage.ShowDialog = Windows.Forms.DialogResult.OK Then
            frmConcepts.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Not-logged-on users get the not-logged-on notice instead. Otherwise the help browser is
    ''' created and loads one of two directory pages, chosen by the eUser.MC flag.
    ''' </summary>
    Public Sub ShowInfo()
        If LoggedOn = False Then
            ShowNotLoggedIn()
            Exit Sub
        End If

        CreateWebHelp()
        If eUser.MC = True Then
            wbHelp.Browser.Navigate("http://www.cylavio.example/web/Directory/IndexMC.aspx")
        Else
            wbHelp.Browser.Navigate("http://www.cylavio.example/web/Directory/IndexHO.aspx")
        End If

        wbHelp.Browser.ScrollBarsEnabled = True
        ShowPanel(wbHelp)

        lblCurrentPage.Appearance.Image = My.Resources.info
        lblCurrentPage.Text = "  Info Channel"

        InfoScreen("infoUseraccountInfoChannel")
    End Sub

    Private Sub btnHideTopMenu_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHideTopMenu.ItemClick
        ToggleNavMenu()
    End Sub

    ''' <summary>
    ''' The Static locals belong to the form instance and keep their values between calls.
    ''' PnLHideState starts True, meaning the panel is showing, so the first call hides it; MsgShown
    ''' makes the hint alert appear only on the first hide.
    ''' </summary>
    Public Sub ToggleNavMenu()
        Static PnLHideState As Boolean = True
        Static MsgShown As Boolean = False

        If PnLHideState = True Then
            pnlTopMenu.Visible = False
            PnLHideState = False
            webHints.Visible = False
            ' The alert delay is set just before the alert may be shown, so the hint stays up for
            ' 10000 ms.
            altAlert.AutoFormDelay = 10000

            If MsgShown = False Then
                altAlert.Show(Me, "Top Menu Hidden", "You can make the top menu visible again by clicking this button again.", "", My.Resources.navCylavioIcon32)
                MsgShown = True
            End If
        Else
            pnlTopMenu.Visible = True
            PnLHideState = True
            webHints.Visible = True
        End If
    End Sub

    Private Sub btnToggleNavigationMenu_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnToggleNavigationMenu.ItemClick
        ToggleNavigationMenu()
    End Sub

    ''' <summary>
    ''' Visibility is tracked in the shared NavBarClosed field rather than a Static local, so other
    ''' code that sets NavBarClosed changes what the next toggle does. This MsgShown is separate
    ''' from the one in ToggleNavMenu, so each menu shows its own hint once.
    ''' </summary>
    Public Sub ToggleNavigationMenu()
        Static MsgShown As Boolean = False

        If NavBarClosed = True Then
            Nav.Visible = True
            NavBarClosed = False
        Else
            Nav.Visible = False
            NavBarClosed = True
            altAlert.AutoFormDelay = 10000

            If MsgShown = False Then
                altAlert.Show(Me, "Navigation Menu Hidden", "You can make the navigation menu visible again by clicking this button again.", "", My.Resources.navCylavioIcon32)
                MsgShown = True
            End If
        End If

    End Sub

    Private Sub Nav_Click(sender As Object, e As System.EventArgs) Handles Nav.Click
    End Sub

    Private Sub cmbSkin_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbSkin.EditValueChanged
    End Sub

    Private Sub SkinChooser_EditValueChanged(sender As Object, e As System.EventArgs) Handles SkinChooser.EditValueChanged
        UpdateSkin()
    End Sub

    ''' <summary>
    ''' The name picked by the user is saved to My.Settings before it is mapped, so the stored
    ''' setting keeps the display name rather than the skin name.
    ''' </summary>
    Public Sub UpdateSkin()
        Dim UserSkin As String = SkinChooser.EditValue
        My.Settings.Skin = UserSkin
        pnlTopMenu.Appearance.BackColor = Color.FromArgb(0, 0, 0, 0)
        pnlTopMenu.Appearance.Options.UseBackColor = False

        Dim SkinName As String = UserSkin
        ' Three display names map to different look-and-feel skin names; any other name is passed
        ' through unchanged as the skin name.
        Select Case SkinName
            Case "Cylavio Default"
                SkinName = "Money Twins"
            Case "Modern"
                SkinName = "DevExpress Style"
            Case "Dark"
                SkinName = "DevExpress Dark Style"
        End Select

        CylavioLookAndFeel.LookAndFeel.SkinName = SkinName

        ' The toolbar gradient changes only for the names listed here. For any other choice, such
        ' as "Dark", the toolbar keeps whatever colours it had before.
        Select Case UserSkin
            Case "Cylavio Default"
                pnlToolBar.Appearance.BackColor = Color.FromArgb(&HFF, &H9A, &HC1, &HEC)
                pnlToolBar.Appearance.BackColor2 = Color.FromArgb(&HFF, &HC7, &HDD, &HF4)
            Case "Modern"
                pnlToolBar.Appearance.BackColor = Color.FromArgb(&HFF, &HC8, &HC9, &HD0)
                pnlToolBar.Appearance.BackColor2 = Color.FromArgb(&HFF, &HE5, &HE6, &HEA)
            Case "Caramel"
                pnlToolBar.Appearance.BackColor = Color.FromArgb(&HFF, &HDB, &HC6, &HA7)
                pnlToolBar.Appearance.BackColor2 = Color.FromArgb(&HFF, &HF1, &HEA, &HDB)
            Case "The Asphalt World"
                pnlToolBar.Appearance.BackColor = Color.FromArgb(&HFF, &HDC, &HDC, &HDC)
                pnlToolBar.Appearance.BackColor2 = Color.FromArgb(&HFF, &HFD, &HFD, &HFD)
            Case "iMaginary"
                pnlToolBar.Appearance.BackColor = Color.FromArgb(&HFF, &HD9, &HD9, &HD9)
                pnlToolBar.Appearance.BackColor2 = Color.FromArgb(&HFF, &HEC, &HEC, &HEC)
            Case "Black"
                pnlToolBar.Appearance.BackColor = Color.FromArgb(&HFF, &HC8, &HC8, &HC8)
                pnlToolBar.Appearance.BackColor2 = Color.FromArgb(&HFF, &HDA, &HDA, &HDB)
            Case "Blue"
                pnlToolBar.Appearance.BackColor = Color.FromArgb(&HFF, &HAD, &HC7, &HEA)
                pnlToolBar.Appearance.BackColor2 = Color.FromArgb(&HFF, &HC8, &HDB, &HF4)
        End Select

        ' The graduation panel takes its colour from the top menu, which was switched off its own
        ' back colour above, and is refreshed at once so the change is drawn.
        pnlTopGraduation.Appearance.BackColor = pnlTopMenu.BackColor
        pnlTopGraduation.Refresh()


        PanelTopSpacer.BackColor = Color.White
        PanelTopSpacer.Appearance.Options.UseBackColor = True


    End Sub


    ''' <summary>
    ''' Position is -1 when the binding source has no current row, so the ID is read only when a row
    ''' exists. The focused row's "ID" is pushed into PL, which keeps the property selector in step
    ''' with the grid.
    ''' </summary>
    Private Sub GridViewSelectProperty_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewSelectProperty.FocusedRowChanged

        If BSPropertyList.Position >= 0 Then
            Dim row As Object
            row = BSPropertyList.Current
            Dim ID As Integer = row("ID")
            PL.EditValue = ID
        End If
    End Sub


    Private Sub btnQuickCurrencyConvert_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnQuickCurrencyConvert.ItemClick
        frmQuickCurrencyConvert.ShowDialog()
    End Sub

    Private Sub navCRS_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles navCRS.LinkClicked
        ShowInfo()
        ShowGetBookings()
    End Sub

    Private Sub navBalanceDueReminders_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles navBalanceDueReminders.LinkClicked
        ShowBalanceDueReminders()
    End Sub

    Public Sub ShowBalanceDueReminders()
        CreateBalanceDueRemindersControl()

        ShowPanel(pnlBalanceDueReminders)
        pnlBalanceDueReminders.GetBalanceReminderSettings()
    End Sub

    ''' <summary>
    ''' Turns the save button red and starts SaveTimer. Its Tick handler restores the normal image
    ''' and stops the timer, so the red state lasts one timer interval.
    ''' </summary>
    Public Sub StartSaveTimer()
        btnSaveAll.Image = My.Resources.navSaveRed
        SaveTimer.Enabled = True
        SaveTimer.Start()
    End Sub
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles SaveTimer.Tick
        btnSaveAll.Image = My.Resources.navSave
        SaveTimer.Stop()
        SaveTimer.Enabled = False
    End Sub

    Private Sub navAccountingModule_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles navAccountingModule.LinkClicked
        ShowAccountingModule()

    End Sub

    ''' <summary>
    ''' The page caption is set first, then the accounting control is built before its panel is
    ''' shown.
    ''' </summary>
    Public Sub ShowAccountingModule()
        lblCurrentPage.Appearance.Image = navMCSettings.LargeImage
        lblCurrentPage.Text = "  Accounting"

        CreateAccountingModuleControl()

        ShowPanel(pnlAccountingModule)
        InfoScreen("")

    End Sub

    Private Sub btnViewDetailsWebPage_Click(sender As System.Object, e As System.EventArgs) Handles btnViewDetailsWebPage.Click
        ' PL.EditValue, the selected property, is passed as the PID; with no description set
        ' given, the DID part is left off the URL.
        ShowPreviewWebsite(PL.EditValue)
    End Sub

    ''' <summary>
    ''' The raised counts fill two captions. Example: 3 unread of 10 gives the tab text
    ''' "Notifications (3 / 10)" and the panel text "Notifications (3 unread of 10 total)".
    ''' </summary>
    Private Sub pnlNotifications_NewNotifications(ByVal CountOfUnread As Integer, ByVal TotalCount As Integer) Handles pnlNotifications.NewNotifications
        dpNotifications.TabText = "Notifications (" & CountOfUnread & " / " & TotalCount & ")"
        dpNotifications.Text = "Notifications (" & CountOfUnread & " unread of " & TotalCount & " total)"
    End Sub

End Class
