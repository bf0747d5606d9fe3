' Wires the general-settings editors to one binding source, saves advanced settings and currency
' exchange rates through the VS service object, loads custom page names into the menu-link
' dropdowns, and lets the user arrange a date-picker preview by dragging panels inside it. Data is
' read from VS as DataSets and shown through binding sources. Saves commit pending edits with
' EndEdit, send only GetChanges, and call AcceptChanges only when VS answers with an empty string.
' Each method here that writes through VS first returns when DemoMode is True. Each draggable
' panel shares a Moving flag and a pair of Start fields across its MouseDown, MouseMove and
' MouseUp handlers.
Imports PelveNex.CylavioWS

Partial Public Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Adds every editor binding on the first call only, so this can be called each time the panel
    ''' is shown; WinForms raises an error if a second binding targets the same control property.
    ''' </summary>
    Sub BindGeneralSettings()
        ' A Static local in an instance method keeps its value between calls for this instance of
        ' the control.
        Static blnDataBindingsDone As Boolean = False
        If blnDataBindingsDone = False Then
            Me.HP_NumProperties.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_NumProperties")
            Me.HP_ShowGrid.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowGrid")
            Me.HP_ShowSearchBarOnEveryPage.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowSearchBarOnEveryPage")
            Me.HP_ShowSelectedPropertyOnEveryPage.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowSelectedPropertyOnEveryPage")
            'Menus
            Me.HP_ShowPropertiesMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowPropertiesMenu")
            Me.HP_ShowCustomMenu1.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowCustomMenu1")
            Me.HP_ShowCustomMenu2.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowCustomMenu2")
            Me.HP_ShowCustomMenu3.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowCustomMenu3")
            Me.HP_ShowOverviewMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowOverviewMenu")
            Me.HP_ShowDetailsMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowDetailsMenu")
            Me.HP_ShowGalleryMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowGalleryMenu")
            Me.HP_ShowTestimonialsMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowTestimonialsMenu")
            Me.HP_ShowAboutUsMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowAboutUsMenu")

            Me.HP_HomePage_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_HomePage_ButtonLabel")
            Me.HP_Overview_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Overview_ButtonLabel")
            Me.HP_Details_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Details_ButtonLabel")
            Me.HP_Gallery_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Gallery_ButtonLabel")
            Me.HP_ShowBlogMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowBlogMenu")
            Me.HP_ShowSiteMapMenu.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowSiteMapMenu")
            Me.HP_Blog_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Blog_ButtonLabel")
            Me.HP_SiteMap_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_SiteMap_ButtonLabel")
            Me.HP_Availability_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Availability_ButtonLabel")
            Me.HP_QuoteBook_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_QuoteBook_ButtonLabel")
            Me.HP_Rates_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Rates_ButtonLabel")
            Me.HP_Contact_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Contact_ButtonLabel")
            Me.HP_Testimonials_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_Testimonials_ButtonLabel")
            Me.HP_OurServices_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_OurServices_ButtonLabel")
            Me.HP_CustomMenu1_Label.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu1_Label")
            Me.HP_CustomMenu2_Label.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu2_Label")
            Me.HP_CustomMenu3_Label.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu3_Label")
            Me.HP_ShowProperties_ButtonLabel.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowProperties_ButtonLabel")
            Me.HP_CustomMenu1_Link.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu1_Link")
            Me.HP_CustomMenu2_Link.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu2_Link")
            Me.HP_CustomMenu3_Link.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu3_Link")
            ' The checkbox names begin with ck, but each binds to the matching
            ' HP_CustomMenuN_OpenInNewWindow field.
            Me.ckCustomMenu1_OpenInNewWindow.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu1_OpenInNewWindow")
            Me.ckCustomMenu2_OpenInNewWindow.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu2_OpenInNewWindow")
            Me.ckCustomMenu3_OpenInNewWindow.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_CustomMenu3_OpenInNewWindow")

            ' The base currency chosen here is also the preset for both pickers in the
            ' add-exchange-rate dialog.
            Me.gleBaseCurrency.DataBindings.Add("EditValue", Me.BSGeneralSettings, "BaseCurrency")
            Me.ckHP_ShowCurrencyDropdown.DataBindings.Add("EditValue", Me.BSGeneralSettings, "HP_ShowCurrencyDropdown")

            Me.txtEnquiriesEmail.DataBindings.Add("EditValue", Me.BSGeneralSettings, "EnquiriesEmail")
            Me.txtEmail_MailingListSignup.DataBindings.Add("EditValue", Me.BSGeneralSettings, "Email_MailingListSignup")

            ' Set only after all Add calls above have run, so an exception part way through leaves
            ' the flag False.
            blnDataBindingsDone = True
        End If
    End Sub


#Region " Save Changes"
    ''' <summary>
    ''' Both binding sources are ended so edits still pending in the editors reach their rows, but
    ''' only dsAdvancedSettings is checked and sent.
    ''' </summary>
    Sub SaveAdvancedSettings()
        If DemoMode = True Then Exit Sub
        Me.BSAdvancedSettings.EndEdit()
        Me.BSWebsiteSettings.EndEdit()
        If Me.dsAdvancedSettings.HasChanges = True Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' Only changed rows are sent; an empty reply means success and any other text is
                ' the error to show.
                Dim FuncResp As String = VS.SaveWebAdvancedSettings(Username, Password, UserID, Me.dsAdvancedSettings.GetChanges)
                Me.Cursor = Cursors.Default
                If FuncResp = "" Then
                    ' Clearing the change flags stops the next save from resending the same rows;
                    ' on an error they stay pending and are sent again next time.
                    Me.dsAdvancedSettings.AcceptChanges()
                Else
                    MsgBoxDX("Error saving Advanced Settings: " + FuncResp, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving Advanced Settings: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Fills all three custom-menu link dropdowns with the same list, each page name wrapped in
    ''' square brackets, e.g. a page named Prices becomes [Prices].
    ''' </summary>
    Sub GetCustomPageNames()
        Me.Cursor = Cursors.WaitCursor
        Dim ds As DataSet = VS.GetCustomWebPages(Username, Password, UserID, True)
        'Clear custom pages combo
        Me.HP_CustomMenu1_Link.Properties.Items.Clear()
        ' Clearing first stops repeated calls from duplicating entries; an empty table leaves all
        ' three lists empty.
        Me.HP_CustomMenu2_Link.Properties.Items.Clear()
        Me.HP_CustomMenu3_Link.Properties.Items.Clear()
        For Each dr As DataRow In ds.Tables(0).Rows
            Me.HP_CustomMenu1_Link.Properties.Items.Add("[" + dr("PageName").ToString + "]")
            Me.HP_CustomMenu2_Link.Properties.Items.Add("[" + dr("PageName").ToString + "]")
            Me.HP_CustomMenu3_Link.Properties.Items.Add("[" + dr("PageName").ToString + "]")
        Next
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Any of the four width boxes changing recomputes the content width straight away.
    ''' </summary>
    Private Sub WidthsUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPageWidth.TextChanged, txtLeftColumnWidth.TextChanged, txtRightPaddingWidth.TextChanged, txtLeftPaddingWidth.TextChanged
        CalcContentWidth()
    End Sub

    ''' <summary>
    ''' Content width is page width minus left padding, left column and right padding; Val gives 0
    ''' for text that does not start with a number, so a blank box subtracts nothing.
    ''' </summary>
    Sub CalcContentWidth()
        Dim iPageWidth As Integer = Val(Me.txtPageWidth.Text)
        Dim iLeftPaddingWidth As Integer = Val(Me.txtLeftPaddingWidth.Text)
        Dim iLeftColumnWidth As Integer = Val(Me.txtLeftColumnWidth.Text)
        Dim iRightColumnWidth As Integer = Val(Me.txtRightPaddingWidth.Text)
        ' Example: 1200 - 20 - 250 - 20 = 910, shown in black; with a page width of 1000 the
        ' result is 710, shown in red.
        Dim iMainContentWidth As Integer = iPageWidth - iLeftPaddingWidth - iLeftColumnWidth - iRightColumnWidth
        Me.txtMainContentWidth.Text = iMainContentWidth
        ' Below 800 both the number and the warning text turn red; 800 or more turns both black.
        If iMainContentWidth < 800 Then
            Me.txtMainContentWidth.ForeColor = Color.Red
            Me.txtContentWidthWarning.ForeColor = Color.Red
        Else
            Me.txtMainContentWidth.ForeColor = Color.Black
            Me.txtContentWidthWarning.ForeColor = Color.Black
        End If
    End Sub

    Private Sub radMenuLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMenuLocation.SelectedIndexChanged
        If Me.radMenuLocation.EditValue = 0 Then
            'Top Menu on Top option is only relevent for Top menu
            Me.ckTopMenuOnTop.Enabled = True
        Else
            ' Disabling the checkbox leaves its checked value unchanged.
            Me.ckTopMenuOnTop.Enabled = False
        End If
    End Sub

#Region " Currency Stuff "

    Private Sub btnAddNewCurrencyConversion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewCurrencyConversion.Click
        If DemoMode = True Then Exit Sub
        ' Pending grid edits are saved first because GetCurrencyConversions below replaces the
        ' dataset and would drop them.
        SaveCurrenyConversions()
        Dim f As New frmAddNewExchangeRate
        'Load currencies into form
        f.gleConvertFrom.Properties.DataSource = dsCurrencies.Tables(0)
        f.gleConvertTo.Properties.DataSource = dsCurrencies.Tables(0)
        'Preset base currency
        f.gleConvertFrom.EditValue = Me.gleBaseCurrency.EditValue
        f.gleConvertTo.EditValue = Me.gleBaseCurrency.EditValue
        'show popup
        If f.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' A positive NewRowID means a row was added; after the reload the grid moves to that row
        ' by its ID.
        If f.NewRowID > 0 Then 'we have a new ID - a currency was added
            GetCurrencyConversions()
            Me.BSExchangeRate.Position = Me.BSExchangeRate.Find("ID", f.NewRowID)
        End If
    End Sub

    ''' <summary>
    ''' Replaces dsExchangeRates with a fresh DataSet and rebinds the grid, so any unsaved changes
    ''' in the old one are lost; callers save first for this reason.
    ''' </summary>
    Sub GetCurrencyConversions()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.dsExchangeRates = VS.GetCurrencyConversions(Username, Password, UserID)
            Me.BSExchangeRate.DataSource = Me.dsExchangeRates.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error reading currency conversions: " + ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


    Sub SaveCurrenyConversions()
        If DemoMode = True Then Exit Sub
        Try
            Me.BSExchangeRate.EndEdit()
            If Me.dsExchangeRates.HasChanges = True Then
                Me.Cursor = Cursors.WaitCursor
                Dim FuncResp As String = VS.SaveCurrencyConversions(Username, Password, UserID, Me.dsExchangeRates.GetChanges)
                ' An error leaves the changes pending, which is what
                ' btnRemoveCurrencyConversion_Click checks to abort.
                If FuncResp <> "" Then MsgBoxDX("Error saving exchange rates: " + FuncResp, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                If FuncResp = "" Then Me.dsExchangeRates.AcceptChanges()
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error saving exchange rates: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnRemoveCurrencyConversion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveCurrencyConversion.Click
        If DemoMode = True Then Exit Sub
        SaveCurrenyConversions()
        ' Pending changes here mean the save above failed; stopping keeps the reload below from
        ' discarding them.
        If Me.dsExchangeRates.HasChanges Then Exit Sub
        If Me.BSExchangeRate.Position < 0 Then Exit Sub
        ' Only Yes proceeds; No and Cancel both abort.
        If MsgBoxDX("Are you sure you want to delete this currency conversion?", "Delete?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim iID As Integer = Me.BSExchangeRate.Current("ID")
        Me.Cursor = Cursors.WaitCursor
        Dim FuncResp As String = VS.DeleteCurrencyConversion(Username, Password, UserID, iID)
        ' The grid is reloaded whether or not the delete succeeded, and any error is shown after
        ' the reload.
        GetCurrencyConversions()
        Me.Cursor = Cursors.Default
        If FuncResp <> "" Then MsgBoxDX("Error deleting currency conversion: " + FuncResp, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub


    Private Sub btnMakeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeDefault.Click
        If DemoMode = True Then Exit Sub
        If Me.BSExchangeRate.Position < 0 Then Exit Sub
        If MsgBoxDX("Are you sure you want to set to default?", "Set as default", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' VS marks the current row's ID as the default, and the reload shows the new state.
            Dim FuncResp As String = VS.SetDefaultCurrencyConversion(Username, Password, UserID, Me.BSExchangeRate.Current("ID"))
            GetCurrencyConversions()
            Me.Cursor = Cursors.Default
            If FuncResp <> "" Then MsgBoxDX("Error setting default: " + FuncResp, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error setting default: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region " Date Picker Settings "

    Private Sub txtHeight_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDPHeight.EditValueChanged
        ' The preview container takes its size from the typed height and width; dragged panels are
        ' clamped to this size.
        Me.pnlDatePicker.Height = Me.txtDPHeight.EditValue
    End Sub

    Private Sub txtWidth_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDPWidth.EditValueChanged
        Me.pnlDatePicker.Width = Me.txtDPWidth.EditValue
    End Sub


    ''' <summary>
    ''' MouseDown records the grab point inside the panel (e.X, e.Y are relative to the panel) and
    ''' starts the drag.
    ''' </summary>
    Private Sub pnlArrivalDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlArrivalDate.MouseDown
        MovingpnlArrivalDate = True
        StartpnlArrivalDateX = e.X
        StartpnlArrivalDateY = e.Y
    End Sub
    Private Sub pnlArrivalDate_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlArrivalDate.MouseMove
        Dim newX As Integer
        Dim newY As Integer
        Dim w As Integer
        Dim h As Integer
        Dim fw As Integer
        Dim fh As Integer

        If MovingpnlArrivalDate Then
            ' New position = panel position + cursor position - grab point, which keeps the
            ' grabbed spot under the cursor; e.g. a panel at X 100 grabbed at 10 with the cursor
            ' now at 30 moves to 120.
            newX = sender.Location.X + e.X - StartpnlArrivalDateX
            newY = sender.Location.Y + e.Y - StartpnlArrivalDateY
            w = sender.width
            h = sender.height
            fw = Me.pnlDatePicker.Width
            fh = Me.pnlDatePicker.Height
            ' The panel is clamped to the preview: e.g. fw 400, w 150 and newX 300 gives 250. The
            ' right and bottom limits are applied last, so a panel larger than the preview ends up
            ' at a negative position.
            If newX <= 0 Then newX = 0
            If newY <= 0 Then newY = 0
            If newX > fw - w Then newX = fw - w
            If newY > fh - h Then newY = fh - h
            sender.Location = New Point(newX, newY)
            ' The dragged position is written to the coordinate editors, which hold the layout
            ' values.
            Me.dpArrivalX.EditValue = newX
            Me.dpArrivalY.EditValue = newY
            ' Repaints during the drag so the panel does not leave trails.
            Me.Refresh()
        End If
    End Sub
    Private Sub pnlArrivalDate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlArrivalDate.MouseUp
        ' Clearing the flag makes mouse moves without a held button do nothing.
        MovingpnlArrivalDate = False
    End Sub

    Private Sub dpArrivalWidth_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpArrivalWidth.EditValueChanged
        ' Resizing is not clamped, so a wider panel can reach past the preview's right edge until
        ' it is next dragged.
        Me.pnlArrivalDate.Width = Me.dpArrivalWidth.EditValue
    End Sub

    ''' <summary>
    ''' Same drag pattern as the arrival panel, using its own Moving and Start fields.
    ''' </summary>
    Private Sub pnlDepartureDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDepartureDate.MouseDown
        MovingpnlDepartureDate = True
        StartpnlDepartureDateX = e.X
        StartpnlDepartureDateY = e.Y
    End Sub
    Private Sub pnlDepartureDate_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDepartureDate.MouseMove
        Dim newX As Integer
        Dim newY As Integer
        Dim w As Integer
        Dim h As Integer
        Dim fw As Integer
        Dim fh As Integer
        If MovingpnlDepartureDate Then
            ' Same offset and clamping as the arrival panel; the result goes to the departure
            ' coordinate editors.
            newX = sender.Location.X + e.X - StartpnlDepartureDateX
            newY = sender.Location.Y + e.Y - StartpnlDepartureDateY
            w = sender.width
            h = sender.height
            fw = Me.pnlDatePicker.Width
            fh = Me.pnlDatePicker.Height
            If newX <= 0 Then newX = 0
            If newY <= 0 Then newY = 0
            If newX > fw - w Then newX = fw - w
            If newY > fh - h Then newY = fh - h
            sender.Location = New Point(newX, newY)
            Me.dpDepartureX.EditValue = newX
            Me.dpDepartureY.EditValue = newY
            Me.Refresh()
        End If
    End Sub
    Private Sub pnlDepartureDate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDepartureDate.MouseUp
        MovingpnlDepartureDate = False
    End Sub
    Private Sub dpDepartureWidth_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpDepartureWidth.EditValueChanged
        Me.pnlDepartureDate.Width = Me.dpDepartureWidth.EditValue
    End Sub

    ''' <summary>
    ''' The beds panel uses the MovingpnlBedrooms and StartpnlBedrooms fields for the same drag
    ''' pattern.
    ''' </summary>
    Private Sub pnlBeds_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBeds.MouseDown
        MovingpnlBedrooms = True
        StartpnlBedroomsX = e.X
        StartpnlBedroomsY = e.Y
    End Sub
    Private Sub pnlBeds_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBeds.MouseMove
        Dim newX As Integer
        Dim newY As Integer
        Dim w As Integer
        Dim h As Integer
        Dim fw As Integer
        Dim fh As Integer
        If MovingpnlBedrooms Then
            ' Same offset and clamping as the arrival panel; the result goes to the beds
            ' coordinate editors.
            newX = sender.Location.X + e.X - StartpnlBedroomsX
            newY = sender.Location.Y + e.Y - StartpnlBedroomsY
            w = sender.width
            h = sender.height
            fw = Me.pnlDatePicker.Width
            fh = Me.pnlDatePicker.Height
            If newX <= 0 Then newX = 0
            If newY <= 0 Then newY = 0
            If newX > fw - w Then newX = fw - w
            If newY > fh - h Then newY = fh - h
            sender.Location = New Point(newX, newY)
            Me.dpBedsX.EditValue = newX
            Me.dpBedsY.EditValue = newY
            Me.Refresh()
        End If
    End Sub
    Private Sub pnlBeds_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBeds.MouseUp
        MovingpnlBedrooms = False
    End Sub

    Private Sub dpBedsWidth_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpBedsWidth.EditValueChanged
        Me.pnlBeds.Width = Me.dpBedsWidth.EditValue
    End Sub

    Private Sub dpBedsVisible_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpBedsVisible.EditValueChanged
        ' Panel visibility follows the checkbox, so a hidden beds panel cannot be dragged.
        Me.pnlBeds.Visible = Me.dpBedsVisible.Checked
    End Sub

    ''' <summary>
    ''' Records the guests panel's grab point and sets its Moving flag, as the other panels do.
    ''' </summary>
    Private Sub pnlGuests_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlGuests.MouseDown
        MovingpnlGuests = True
        StartpnlGuestsX = e.X
        StartpnlGuestsY = e.Y
    End Sub

#End Region

End Class
