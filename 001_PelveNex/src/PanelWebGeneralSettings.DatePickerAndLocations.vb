' Lets the user lay out a date-picker preview inside pnlDatePicker, either by dragging the element
' panels with the mouse or by typing coordinates and widths into editors. Each drag clamps the
' panel to the preview and writes the new position into the X/Y editors, whose EditValueChanged
' handlers set Left/Top again, so panel and editor stay in step. SetInitialDPSizes loads
' positions, widths and visibility from BSWebsiteSettings.Current. GetDPBGImage and GetSearchImage
' download the images named in those settings. Selecting the locations tab loads location lists
' from General.VS; adding a location saves the lists first, reloads them and selects the new row.
Imports DevExpress.Utils

Partial Public Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "           PNL Guests custom picker"

    ''' <summary>
    ''' Moves only while MovingpnlGuests is set, using the grab offset held in StartpnlGuestsX/Y.
    ''' The new position is the current location plus the cursor position within the panel minus
    ''' that offset, so the grab point stays under the cursor. Example: panel at X=100, grabbed at
    ''' e.X=10, cursor now at e.X=25 gives newX = 100 + 25 - 10 = 115.
    ''' </summary>
    Private Sub pnlGuests_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlGuests.MouseMove
        If MovingpnlGuests = True Then
            Dim newX, newY, newWidth, newHeight As Integer
            ' sender is typed Object, so Location, width and height are resolved by late binding
            ' at run time.
            newX = sender.Location.X + e.X - StartpnlGuestsX
            newY = sender.Location.Y + e.Y - StartpnlGuestsY
            newWidth = sender.width
            newHeight = sender.height

            Dim pnlWidth, pnlHeight As Integer
            pnlWidth = Me.pnlDatePicker.Width
            pnlHeight = Me.pnlDatePicker.Height

            ' Lower clamp keeps the panel from leaving the preview's left or top edge.
            If newX <= 0 Then newX = 0
            If newY <= 0 Then newY = 0

            ' Upper clamp keeps the right and bottom edges inside; with a preview 400 wide and a
            ' panel 120 wide, X cannot exceed 280. This runs after the lower clamp, so a panel
            ' wider than the preview ends with a negative X.
            If newX > pnlWidth - newWidth Then newX = pnlWidth - newWidth
            If newY > pnlHeight - newHeight Then newY = pnlHeight - newHeight

            sender.Location = New Point(newX, newY)

            ' Writing the editors fires dpGuestsX_Click and dpGuestsY_Click through
            ' EditValueChanged, which set Left/Top again to the same values.
            dpGuestsX.EditValue = newX
            dpGuestsY.EditValue = newY

            ' Repaints the control during the drag so the panel follows the cursor without
            ' trailing.
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag; later MouseMove events do nothing until dragging is started again.
    ''' </summary>
    Private Sub pnlGuests_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlGuests.MouseUp
        MovingpnlGuests = False
    End Sub

    Private Sub dpGuestsWidth_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpGuestsWidth.EditValueChanged
        ' EditValue is converted implicitly to Integer; a value that can't be converted raises an
        ' exception here.
        pnlGuests.Width = dpGuestsWidth.EditValue
    End Sub

    Private Sub dpGuestsVisible_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpGuestsVisible.EditValueChanged
        pnlGuests.Visible = dpGuestsVisible.Checked
    End Sub

#End Region

#Region "           PNL Location custom picker"

    ''' <summary>
    ''' Starts a drag and records where inside the panel it was grabbed; e.X and e.Y are relative to
    ''' the panel, not to the preview.
    ''' </summary>
    Private Sub pnlLocation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlLocation.MouseDown
        MovingpnlLocation = True
        StartpnlLocationX = e.X
        StartpnlLocationY = e.Y
    End Sub

    ''' <summary>
    ''' Same drag and clamp rule as pnlGuests, writing the result to dpLocationX and dpLocationY.
    ''' </summary>
    Private Sub pnlLocation_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlLocation.MouseMove
        If MovingpnlLocation = True Then
            Dim newX, newY, newWidth, newHeight As Integer
            newX = sender.Location.X + e.X - StartpnlLocationX
            newY = sender.Location.Y + e.Y - StartpnlLocationY
            newWidth = sender.width
            newHeight = sender.height

            Dim pnlWidth, pnlHeight As Integer
            pnlWidth = Me.pnlDatePicker.Width
            pnlHeight = Me.pnlDatePicker.Height

            If newX <= 0 Then newX = 0
            If newY <= 0 Then newY = 0

            If newX > pnlWidth - newWidth Then newX = pnlWidth - newWidth
            If newY > pnlHeight - newHeight Then newY = pnlHeight - newHeight

            sender.Location = New Point(newX, newY)

            ' Updating the editors runs dpLocationX_Click and dpLocationY_Click, which reapply the
            ' same position.
            dpLocationX.EditValue = newX
            dpLocationY.EditValue = newY

            Me.Refresh()
        End If
    End Sub

    Private Sub pnlLocation_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlLocation.MouseUp
        MovingpnlLocation = False
    End Sub

    Private Sub dpLocationWidth_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpLocationWidth.EditValueChanged
        pnlLocation.Width = dpLocationWidth.EditValue
    End Sub

    Private Sub dpLocationVisible_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpLocationVisible.EditValueChanged
        pnlLocation.Visible = dpLocationVisible.Checked
    End Sub

#End Region

#Region "           PNL Search custom picker"

    ''' <summary>
    ''' Starts a drag of the search panel, storing the grab offset read by pnlSearch_MouseMove.
    ''' </summary>
    Private Sub pnlSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlSearch.MouseDown
        MovingpnlSearch = True
        StartpnlSearchX = e.X
        StartpnlSearchY = e.Y
    End Sub

    ''' <summary>
    ''' Same drag and clamp rule as the other panels, writing the result to dpSearchX and dpSearchY.
    ''' </summary>
    Private Sub pnlSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlSearch.MouseMove
        If MovingpnlSearch = True Then
            Dim newX, newY, newWidth, newHeight As Integer
            newX = sender.Location.X + e.X - StartpnlSearchX
            newY = sender.Location.Y + e.Y - StartpnlSearchY
            newWidth = sender.width
            newHeight = sender.height

            Dim pnlWidth, pnlHeight As Integer
            pnlWidth = Me.pnlDatePicker.Width
            pnlHeight = Me.pnlDatePicker.Height

            If newX <= 0 Then newX = 0
            If newY <= 0 Then newY = 0

            If newX > pnlWidth - newWidth Then newX = pnlWidth - newWidth
            If newY > pnlHeight - newHeight Then newY = pnlHeight - newHeight

            sender.Location = New Point(newX, newY)

            dpSearchX.EditValue = newX
            dpSearchY.EditValue = newY

            Me.Refresh()
        End If
    End Sub

    Private Sub pnlSearch_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlSearch.MouseUp
        MovingpnlSearch = False
    End Sub

    Private Sub dpSearchWidth_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpSearchWidth.EditValueChanged
        pnlSearch.Width = dpSearchWidth.EditValue
    End Sub

#End Region

    Private Sub btnGetBackgroundImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetBackgroundImage.Click
        GetDPBGImage()
    End Sub

    Public Sub GetDPBGImage()
        Try
            Dim imgfilename As String = BSWebsiteSettings.Current("DatePickerImage")
            ' With no filename in the setting, the method returns before the current image is
            ' touched.
            If imgfilename = "" Then Exit Sub
            Dim imgfilenameWithheader As String = "http://" & imgfilename
            Dim targetfile As String = General.ApplicationDataFolder & System.IO.Path.GetFileName(imgfilenameWithheader)
            ' The old image is detached before disposal so the panel never paints a disposed
            ' image. Image.FromFile keeps its file locked until disposed, so disposing it also
            ' frees the target file for a download that overwrites the same name.
            Dim oldImage As Image = Me.pnlDatePicker.ContentImage
            Me.pnlDatePicker.ContentImage = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
            General.HTTPDownloadFile(imgfilenameWithheader, targetfile)
            Me.pnlDatePicker.ContentImage = Image.FromFile(targetfile)
            ' The preview height editor takes the downloaded image's pixel height.
            Me.txtDPHeight.EditValue = Me.pnlDatePicker.ContentImage.Height
        Catch ex As Exception
            ' Resets the cursor so an error cannot leave a wait cursor showing.
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting image. Check filename is correct", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on both Click and EditValueChanged, so typed values move the panel at once. Unlike
    ''' dragging, no clamping applies here. The handlers below follow the same pattern for each
    ''' panel and axis.
    ''' </summary>
    Private Sub dpArrivalX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpArrivalX.Click, dpArrivalX.EditValueChanged
        pnlArrivalDate.Left = dpArrivalX.EditValue
    End Sub

    Private Sub dpArrivalY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpArrivalY.Click, dpArrivalY.EditValueChanged
        pnlArrivalDate.Top = dpArrivalY.EditValue
    End Sub

    Private Sub dpDepartureX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDepartureX.Click, dpDepartureX.EditValueChanged
        pnlDepartureDate.Left = dpDepartureX.EditValue
    End Sub

    Private Sub dpDepartureY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDepartureY.Click, dpDepartureY.EditValueChanged
        pnlDepartureDate.Top = dpDepartureY.EditValue
    End Sub

    Private Sub dpBedsX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpBedsX.Click, dpBedsX.EditValueChanged
        pnlBeds.Left = dpBedsX.EditValue
    End Sub

    Private Sub dpBedsY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpBedsY.Click, dpBedsY.EditValueChanged
        pnlBeds.Top = dpBedsY.EditValue
    End Sub

    Private Sub dpGuestsX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpGuestsX.Click, dpGuestsX.EditValueChanged
        pnlGuests.Left = dpGuestsX.EditValue
    End Sub

    Private Sub dpGuestsY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpGuestsY.Click, dpGuestsY.EditValueChanged
        pnlGuests.Top = dpGuestsY.EditValue
    End Sub

    Private Sub dpLocationX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpLocationX.Click, dpLocationX.EditValueChanged
        pnlLocation.Left = dpLocationX.EditValue
    End Sub

    Private Sub dpLocationY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpLocationY.Click, dpLocationY.EditValueChanged
        pnlLocation.Top = dpLocationY.EditValue
    End Sub

    Private Sub dpSearchX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpSearchX.Click, dpSearchX.EditValueChanged
        pnlSearch.Left = dpSearchX.EditValue
    End Sub
    Private Sub dpSearchY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpSearchY.Click, dpSearchY.EditValueChanged
        pnlSearch.Top = dpSearchY.EditValue
    End Sub

    ''' <summary>
    ''' Applies the saved layout straight to the panels, converting each setting value implicitly.
    ''' Positions are not clamped to the preview, and the X/Y editors are not written here.
    ''' Visibility is applied only to beds, guests and location.
    ''' </summary>
    Public Sub SetInitialDPSizes()
        pnlArrivalDate.Left = BSWebsiteSettings.Current("DatePickerArrivalX")
        pnlArrivalDate.Top = BSWebsiteSettings.Current("DatePickerArrivalY")
        pnlArrivalDate.Width = BSWebsiteSettings.Current("DatePickerArrivalWidth")

        pnlDepartureDate.Left = BSWebsiteSettings.Current("DatePickerDepartureX")
        pnlDepartureDate.Top = BSWebsiteSettings.Current("DatePickerDepartureY")
        pnlDepartureDate.Width = BSWebsiteSettings.Current("DatePickerDepartureWidth")

        pnlBeds.Left = BSWebsiteSettings.Current("DatePickerBedsX")
        pnlBeds.Top = BSWebsiteSettings.Current("DatePickerBedsY")
        pnlBeds.Width = BSWebsiteSettings.Current("DatePickerBedsWidth")
        pnlBeds.Visible = BSWebsiteSettings.Current("DatePickerBedsVisible")

        pnlGuests.Left = BSWebsiteSettings.Current("DatePickerGuestsX")
        pnlGuests.Top = BSWebsiteSettings.Current("DatePickerGuestsY")
        pnlGuests.Width = BSWebsiteSettings.Current("DatePickerGuestsWidth")
        pnlGuests.Visible = BSWebsiteSettings.Current("DatePickerGuestsVisible")

        pnlLocation.Left = BSWebsiteSettings.Current("DatePickerLocationX")
        pnlLocation.Top = BSWebsiteSettings.Current("DatePickerLocationY")
        pnlLocation.Width = BSWebsiteSettings.Current("DatePickerLocationWidth")
        pnlLocation.Visible = BSWebsiteSettings.Current("DatePickerLocationVisible")

        pnlSearch.Left = BSWebsiteSettings.Current("DatePickerSearchX")
        pnlSearch.Top = BSWebsiteSettings.Current("DatePickerSearchY")
        pnlSearch.Width = BSWebsiteSettings.Current("DatePickerSearchWidth")

    End Sub

    Private Sub btnGetSearchImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetSearchImage.Click
        GetSearchImage()
    End Sub

    ''' <summary>
    ''' Same download pattern as GetDPBGImage, using the DatePickerSearchImage setting and
    ''' pnlSearch. It then sizes the panel to the image.
    ''' </summary>
    Public Sub GetSearchImage()
        Try
            Dim imgfilename As String = BSWebsiteSettings.Current("DatePickerSearchImage")
            If imgfilename = "" Then Exit Sub
            Dim imgfilenameWithHeader As String = "http://" & imgfilename
            Dim targetfile As String = General.ApplicationDataFolder & System.IO.Path.GetFileName(imgfilenameWithHeader)
            Dim oldImage As Image = Me.pnlSearch.ContentImage
            Me.pnlSearch.ContentImage = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
            General.HTTPDownloadFile(imgfilenameWithHeader, targetfile)
            Me.pnlSearch.ContentImage = Image.FromFile(targetfile)
            ' The panel takes the image's exact size, so its position clamp during a drag reflects
            ' the real button size.
            Me.pnlSearch.Width = Me.pnlSearch.ContentImage.Width
            Me.pnlSearch.Height = Me.pnlSearch.ContentImage.Height
            ' Writing dpSearchWidth fires dpSearchWidth_EditValueChanged, which sets the same
            ' width again. Height has no editor and is kept only on the panel.
            Me.dpSearchWidth.EditValue = Me.pnlSearch.ContentImage.Width
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting image. Check filename is correct", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the featured-property selector to 0. The five handlers below do the same for selectors
    ''' 2 to 6.
    ''' </summary>
    Private Sub btnClearFP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFP1.Click
        gleFeaturedProperty1.EditValue = 0
    End Sub

    Private Sub btnClearFP2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFP2.Click
        gleFeaturedProperty2.EditValue = 0
    End Sub

    Private Sub btnClearFP3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFP3.Click
        gleFeaturedProperty3.EditValue = 0
    End Sub

    Private Sub btnClearFP4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFP4.Click
        gleFeaturedProperty4.EditValue = 0
    End Sub

    Private Sub btnClearFP5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFP5.Click
        gleFeaturedProperty5.EditValue = 0
    End Sub

    Private Sub btnClearFP6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFP6.Click
        gleFeaturedProperty6.EditValue = 0
    End Sub
    Private Sub ckOnlineBookerOverrideGuestEmail_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckOnlineBookerOverrideGuestEmail.EditValueChanged
        ' The template panel is usable only while the override checkbox is on; EditValue is
        ' treated as a Boolean.
        pnlEmailTemplate.Enabled = ckOnlineBookerOverrideGuestEmail.EditValue
    End Sub

    Private Sub ckOnlineBookerOverridePaymentText_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckOnlineBookerOverridePaymentText.EditValueChanged
        ' Same rule for the default payment text panel.
        pnlDefaultPaymentText.Enabled = ckOnlineBookerOverridePaymentText.EditValue
    End Sub

    Private Sub ckRequireLogonToWebsite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRequireLogonToWebsite.CheckedChanged

    End Sub

    Private Sub ckRequireLogonToWebsite_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRequireLogonToWebsite.EditValueChanged
        ' Username fields are enabled only when website logon is required.
        pnlUsername.Enabled = ckRequireLogonToWebsite.Checked
    End Sub

    Private Sub dpSearchX_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpSearchX.EditValueChanged

    End Sub

    Private Sub dpLocationVisible_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpLocationVisible.CheckedChanged

    End Sub

    Private Sub tabGeneralSettings_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabGeneralSettings.SelectedPageChanging
    End Sub

    Private Sub tabAdvancedSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabAdvancedSettings.Click

    End Sub

    ''' <summary>
    ''' Each time the locations tab is about to be shown, adding locations to the search is enabled
    ''' and the lists are reloaded from General.VS, so the tab reflects the server's current data.
    ''' </summary>
    Private Sub tabAdvancedSettings_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabAdvancedSettings.SelectedPageChanging
        If e.Page Is tbLocations Then
            LocationSelector1.EnableAddLocationToSearch = True
            Call GetWebsiteLocationLists()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing in demo mode. Otherwise it saves the current lists first, because the reload
    ''' after adding replaces the grid's data source and would drop unsaved edits.
    ''' </summary>
    Private Sub LocationSelector1_LocationSearchAdded_Click(ByVal Location As LocationSelector.sAddLocation) Handles LocationSelector1.LocationSearchAdded_Click
        If General.DemoMode = True Then Exit Sub
        Call SaveWebsiteLocationLists()
        ' A location is added only when it has a name and at least one of city, state, country or
        ' community is above 0. VB's And/Or evaluate every operand.
        If Location.LocationName <> "" And (Location.City > 0 Or Location.State > 0 Or Location.Country > 0 Or Location.Community > 0) Then
            Dim locationID As Integer = General.VS.AddWebsiteLocation(General.Username, General.Password,
                                                   General.UserID,
                                                   Location.LocationName,
                                                   Location.Country,
                                                   Location.State,
                                                   Location.City,
                                                   Location.Community)
            ' A positive ID means the server created the row. The lists are reloaded and
            ' BSWebsiteLocationLists moves to the row whose ID column matches, so the new location
            ' is selected.
            If locationID > 0 Then
                Call GetWebsiteLocationLists()
                BSWebsiteLocationLists.Position = BSWebsiteLocationLists.Find("ID", locationID)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fetches the lists from General.VS with the current user's credentials and binds the first
    ''' table of the returned DataSet. The wait cursor is reset on both paths, and errors show the
    ''' exception message.
    ''' </summary>
    Public Sub GetWebsiteLocationLists()
        Try
            Me.Cursor = Cursors.WaitCursor
            dsWebsiteLocationLists = General.VS.GetWebsiteLocationLists(General.Username, General.Password,
                                  General.UserID)
            BSWebsiteLocationLists.DataSource = dsWebsiteLocationLists.Tables(0)
            Call BindWebsiteLocationLists()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting website location lists: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the editor bindings only on the first call; the Static flag keeps its value across
    ''' calls. Later reloads change only BSWebsiteLocationLists.DataSource, and the existing
    ''' bindings follow it. Adding a second binding to the same property would fail.
    ''' </summary>
    Public Sub BindWebsiteLocationLists()
        Static mIsBound As Boolean = False
        If Not mIsBound Then
            txtLocationDescription.DataBindings.Add("EditValue", BSWebsiteLocationLists, "LocationDescription")
            txtLocationSummary.DataBindings.Add("EditValue", BSWebsiteLocationLists, "LocationSummary")
            mIsBound = True
        End If
    End Sub
End Class
