' Runs the booking schedule's print, appearance and drag-and-drop behaviour. Printing pages
' through the scheduler's resources, captures each screenful as an image and stacks the images
' into a landscape print document with page breaks. Dropping an appointment on another resource
' runs a chain of checks and confirmations and then a server move, and any refusal or failure
' restores the appointment to its source values. Appointment colours depend on a saved scheme
' setting, and scheme 2 reads the booking-category table that GetBookingCategories loads.
' SetFilter and RePaintSchedule are the shared refresh paths that the option controls call.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler.Printing
Imports PelveNex.ScreenShot
Partial Public Class PanelBookingsSchedule
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each loop pass scrolls the view so a new block of resources comes first, then screenshots
    ''' the panel. For 25 resources at 10 per page, TotalItems is Ceiling(2.5) = 3 and the passes
    ''' start at 0, 10 and 20.
    ''' </summary>
    Private Sub PrintReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReport.Click
        Dim i As Integer
        Dim CurrentResourceIndex As Integer
        Dim TotalProperties As Integer = SS1.Resources.Count
        Dim PropertiesPerPage As Integer = sc1.ActiveView.ResourcesPerPage
        Dim ScreenShot As New ScreenCapture
        Dim g As BrickGraphics
        Dim FinalHeight As Integer
        Dim TotalItems As Integer
        Dim b() As DevExpress.XtraPrinting.ImageBrick

        Me.Cursor = Cursors.WaitCursor

        'Make sure tab is selected as it only resizes graph when visible
        tabBookings.SelectedTabPage = tabAllProperties
        ' Lets the pending tab-switch layout and paint messages run before anything is measured or
        ' captured.
        Application.DoEvents()

        SplitContainerControl2.Refresh()
        Application.DoEvents()

        ' Saved so the user's scroll position can be put back after the capture loop has scrolled
        ' through every page.
        Dim CurrentPropertyIndex As Integer = sc1.ActiveView.FirstVisibleResourceIndex

        ' The navigation buttons are hidden during capture so they don't show in the images, and
        ' the saved value is restored at the end.
        Dim CurrentNavigationButtonVisibility As DevExpress.XtraScheduler.NavigationButtonVisibility = sc1.ActiveView.NavigationButtonVisibility
        sc1.ActiveView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never

        g = PrintingSystem1.Graph
        PrintingSystem1.PageSettings.Landscape = True


        ' Narrow side margins leave more page width for the wide screenshots.
        PrintingSystem1.PageSettings.LeftMargin = 20
        PrintingSystem1.PageSettings.RightMargin = 20

        PrintingSystem1.Begin()

        ' Every image goes into the detail area, so the explicit page breaks below decide the
        ' pagination.
        g.Modifier = BrickModifier.Detail
        FinalHeight = 0

        TotalItems = Math.Ceiling(TotalProperties / PropertiesPerPage)

        ' ReDim b(TotalItems) gives TotalItems + 1 slots, one more than the loop needs, e.g. 20
        ' and 10 give passes 0 and 10.
        ReDim b(TotalItems)

        CurrentResourceIndex = 0

        'display recent screenshot
        For i = 0 To TotalProperties - 1 Step PropertiesPerPage

            ' After scrolling, messages are pumped, the panel is redrawn and messages are pumped
            ' again, so the capture below shows the newly scrolled resources rather than the
            ' previous frame.
            sc1.ActiveView.FirstVisibleResourceIndex = i
            Application.DoEvents()
            SplitContainerControl2.Refresh()
            Application.DoEvents()

            Dim bmp As Image = ScreenShot.CaptureWindow(SplitContainerControl2.Handle)

            ' Each image is placed at the running height, so captures stack top to bottom in one
            ' continuous detail area.
            b(CurrentResourceIndex) = g.DrawImage(bmp, New RectangleF( _
            0, FinalHeight, bmp.Width, bmp.Height), BorderSide.None, Color.Transparent)

            ' The running height becomes the y position of the next image and of the page break
            ' after this one.
            FinalHeight += b(CurrentResourceIndex).Size.Height

            ' A break follows every capture except the last, so there is no trailing empty page.
            ' With TotalItems 3, breaks follow indices 0 and 1.
            If CurrentResourceIndex < TotalItems - 1 Then PrintingSystem1.InsertPageBreak(FinalHeight)

            CurrentResourceIndex += 1

        Next


        PrintingSystem1.End()
        ' Scales the document to one page wide, because a capture can be wider than the landscape
        ' page minus its margins.
        PrintingSystem1.Document.AutoFitToPagesWidth = 1

        PrintingSystem1.PreviewFormEx.Show()

        sc1.ActiveView.FirstVisibleResourceIndex = CurrentPropertyIndex
        sc1.ActiveView.NavigationButtonVisibility = CurrentNavigationButtonVisibility

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub TrackerRescourcesPerPage_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackerRescourcesPerPage.EditValueChanged
        ' Only updates the caption. ResourcesPerPage, which the print loop reads, is not set here.
        lblPropertiesPerPage.Text = "Properties per Page: " & TrackerRescourcesPerPage.Value
    End Sub

    Private Sub TrackerRescourcesPerPage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackerRescourcesPerPage.ValueChanged
    End Sub
    Private Sub tabBookinngs_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabBookings.SelectedPageChanging
        ' The page name is lower-cased before comparison, so the match does not depend on case.
        If e.Page.Name.ToString.ToLower = "taballproperties" Then
            RePaintSchedule()
        End If
    End Sub
    ''' <summary>
    ''' Ends an update batch on the view options and forces a redraw, so changes to the colour
    ''' scheme or highlight options appear at once.
    ''' </summary>
    Public Sub RePaintSchedule()
        Me.Cursor = Cursors.WaitCursor
        sc1.OptionsView.EndUpdate()
        sc1.Refresh()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub sc1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sc1.SelectionChanged
        ' Cut is enabled whenever appointments are selected, and this runs before the early exit,
        ' so it also applies when viewing another account's bookings.
        btnCut.Enabled = sc1.SelectedAppointments.Count > 0
        If ViewingOtherMCBookings Then Exit Sub
        Try
            Dim newPosition As Integer
            Dim selectedAppointment As DevExpress.XtraScheduler.Appointment
            ' Only a single selection moves the bookings binding to the matching ID row and
            ' records its VillaID. A multiple or empty selection leaves both unchanged, and any
            ' error here is swallowed.
            If sc1.SelectedAppointments.Count = 1 Then
                selectedAppointment = sc1.SelectedAppointments(0)
                SelectedBookingPropertyID = selectedAppointment.GetValue(SS1, "VillaID")
                newPosition = selectedAppointment.GetValue(SS1, "ID")

                BSAllBookings.Position = BSAllBookings.Find("ID", newPosition)
                Dim test As Integer = sc1.SelectedAppointments(0).Duration.Days + 1
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Editing is refused if the selected resource is flagged SupplierProperty, if another
    ''' account's bookings are being viewed, or if the user's MC flag is false.
    ''' </summary>
    Private Sub sc1_AllowAppointmentEdit(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentOperationEventArgs) Handles sc1.AllowAppointmentEdit
        Try
            ' A failed SupplierProperty lookup is ignored, so the account checks that follow still
            ' run.
            Try
                If sc1.SelectedResource.CustomFields("SupplierProperty") Then e.Allow = False
            Catch ex As Exception

            End Try
            If ViewingOtherMCBookings Or General.eUser.MC = False Then e.Allow = False

        Catch ex As Exception
            General.MsgBoxDX(ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub sc1_InitAppointmentDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentDisplayTextEventArgs) Handles sc1.InitAppointmentDisplayText

    End Sub

    Private Sub ToggleHighContrastMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContrast.Click
        ' The flag alternates on each click. In high-contrast mode every resource schema gets a
        ' white base colour, otherwise the default schemas are reloaded. BeginUpdate and EndUpdate
        ' batch these changes into a single redraw.
        HighContrastMode = Not HighContrastMode

        sc1.BeginUpdate()
        If HighContrastMode = True Then


            For Each sc As SchedulerColorSchema In sc1.ResourceColorSchemas

                sc.BaseColor = Color.White
            Next
        Else
            sc1.ResourceColorSchemas.LoadDefaults()
        End If
        sc1.EndUpdate()


    End Sub


    Private Sub sc1_AppointmentDrag(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentDragEventArgs) Handles sc1.AppointmentDrag
        ' Start and end are reset to the source on every drag step, so a drag can only move a
        ' booking to another resource row and never changes its dates.
        e.Handled = True
        e.EditedAppointment.Start = e.SourceAppointment.Start
        e.EditedAppointment.End = e.SourceAppointment.End
    End Sub

    ''' <summary>
    ''' Each refusal below uses the same revert: copy start, end and ResourceId back from the source
    ''' and set Handled, so the schedule keeps the booking where it was.
    ''' </summary>
    Private Sub sc1_AppointmentDrop(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentDragEventArgs) Handles sc1.AppointmentDrop
        lblAOAInfo.Visible = False

        ' The dates are pinned again at drop time, so only the resource can differ from the source
        ' from here on.
        e.EditedAppointment.Start = e.SourceAppointment.Start
        e.EditedAppointment.End = e.SourceAppointment.End

        Try


            Dim OriginalResourceID As Integer = e.SourceAppointment.ResourceId
            Dim DestinationResourceID As Integer = e.EditedAppointment.ResourceId

            ' A drop on the same resource changes nothing, so no checks or server call are needed.
            If OriginalResourceID = DestinationResourceID Then Exit Sub


            If DemoMode Then
                General.MsgBoxDX("You can not move bookings in demo mode. Changes will not be saved.", "Demo mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.EditedAppointment.Start = e.SourceAppointment.Start
                e.EditedAppointment.End = e.SourceAppointment.End
                e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                e.Handled = True
                Exit Sub
            End If
            ' Leaves before any server call when viewing another account's bookings.
            If ViewingOtherMCBookings Then Exit Sub

            If SS1.Resources.GetResourceById(e.EditedAppointment.ResourceId).CustomFields("SupplierProperty") Then
                General.MsgBoxDX("You can not move bookings to a supplier property. Changes will not be saved.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.EditedAppointment.Start = e.SourceAppointment.Start
                e.EditedAppointment.End = e.SourceAppointment.End
                e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                e.Handled = True
                Exit Sub
            End If

            Dim BookingCategoryID As Integer = e.SourceAppointment.GetValue(SS1, "BookingCategory")

            ' Category 56 is always refused. Category 152 needs explicit confirmation, and both No
            ' and Cancel count as refusal. Only ResourceId is restored in that case, because the
            ' dates were already pinned above.
            If BookingCategoryID = 56 Then
                General.MsgBoxDX("You can not edit CRS bookings.", "Demo mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.EditedAppointment.Start = e.SourceAppointment.Start
                e.EditedAppointment.End = e.SourceAppointment.End
                e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                e.Handled = True
                Exit Sub
            ElseIf BookingCategoryID = 152 Then

                Dim Msg As String = "Warning: This is a direct agent booking made through Cylavio CRS." & vbNewLine &
                    "You must only move this booking if this has been agreed by the agent." & vbNewLine & vbNewLine &
                    "Are you sure you would like to move this booking?"

                Dim Result = General.MsgBoxDX(Msg, "Warning", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If Result <> DialogResult.Yes Then
                    e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                    e.Handled = True
                    Exit Sub

                End If
            End If

            'We now need to check AOA settings
            If General.eUser.AOAEnabed Then

                ' A missing (DBNull) rank or category counts as 0. The dialog appears only when
                ' the booking's rank differs from the destination resource's rank.
                Dim SourceAOA As Integer = If(IsDBNull(e.SourceAppointment.CustomFields("AOARank")), 0, e.SourceAppointment.CustomFields("AOARank"))
                Dim DestinationAOA As Integer = If(IsDBNull(SS1.Resources.GetResourceById(DestinationResourceID).CustomFields("AOARank")), 0, SS1.Resources.GetResourceById(DestinationResourceID).CustomFields("AOARank"))
                If SourceAOA <> DestinationAOA Then
                    Dim SourceAOACategory As Integer = If(IsDBNull(e.SourceAppointment.CustomFields("AOACategory")), 0, e.SourceAppointment.CustomFields("AOACategory"))
                    Dim DestinationAOACategory As Integer = If(IsDBNull(SS1.Resources.GetResourceById(DestinationResourceID).CustomFields("AOACategory")), 0, SS1.Resources.GetResourceById(DestinationResourceID).CustomFields("AOACategory"))
                    Dim SourceAOACategoryDesc As String = General.VS.GetAOADesciptionFromID(General.UserID, SourceAOACategory).Trim
                    ' Only the source description gets the "Not Specified" fallback and is
                    ' trimmed. The destination description is used exactly as returned.
                    If SourceAOACategoryDesc = "" Then SourceAOACategoryDesc = "Not Specified"
                    Dim DestinationAOACategoryDesc As String = General.VS.GetAOADesciptionFromID(General.UserID, DestinationAOACategory)

                    Dim Msg As String = "You are moving a booking from one AOA category to another." & vbNewLine & vbNewLine
                    Msg &= "Booking category: " & SourceAOACategoryDesc & vbNewLine
                    Msg &= "Destination category: " & DestinationAOACategoryDesc & vbNewLine & vbNewLine
                    ' A category of 0 gives the "not specified" note instead of upgrade or
                    ' downgrade wording. With a source rank of 2 and a destination rank of 3, the
                    ' message says upgrade.
                    If SourceAOACategory = 0 Then
                        Msg &= "The booking you are moving has not been specified as an AOA booking" & vbNewLine & vbNewLine
                    Else
                        If SourceAOA < DestinationAOA Then Msg &= "This is an upgrade from the type of property booked" & vbNewLine & vbNewLine
                        If SourceAOA > DestinationAOA Then Msg &= "This is a downgrade from the type of property booked" & vbNewLine & vbNewLine
                    End If
                    Msg &= "Are you sure you wish to move this booking?"
                    Dim Result = General.MsgBoxDX(Msg, "Move Booking", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    ' Only an explicit No reverts here, because this dialog offers just Yes and
                    ' No.
                    If Result = DialogResult.No Then
                        e.EditedAppointment.Start = e.SourceAppointment.Start
                        e.EditedAppointment.End = e.SourceAppointment.End
                        e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                        e.Handled = True
                        Exit Sub
                    End If
                End If
            End If


            ' The booking's ID, read from its mapped field, identifies it in the server call.
            Dim SelectedAppointmentID As Integer = e.SourceAppointment.GetValue(SS1, "ID")

            If OriginalResourceID = DestinationResourceID Then
                e.Handled = True
                Exit Sub
            End If

            Dim Msg1 As String = "Booking: " & e.SourceAppointment.Subject & vbNewLine & vbNewLine
            Msg1 &= "Are you sure you want to change this booking as follows?" & vbNewLine & vbNewLine

            If OriginalResourceID <> DestinationResourceID Then
                Msg1 &= "Move from property " & SS1.Resources.GetResourceById(OriginalResourceID).Caption & " to " & SS1.Resources.GetResourceById(DestinationResourceID).Caption & vbNewLine & vbNewLine
                Msg1 &= vbNewLine & vbNewLine & "Moving this booking will also change the cleaner to the default cleaner for the new property."
            End If
            Dim Result1 = General.MsgBoxDX(Msg1, "Edit Booking: " & e.SourceAppointment.Subject, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If Result1 = Windows.Forms.DialogResult.No Then
                e.EditedAppointment.Start = e.SourceAppointment.Start
                e.EditedAppointment.End = e.SourceAppointment.End
                e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                e.Handled = True
                Exit Sub
            End If

            Try
                Me.Cursor = Cursors.WaitCursor

                ' The source start and end are sent because dates never change on a drop. A
                ' non-empty returned string is treated as an error and reverts the drop, while an
                ' empty string means success.
                Dim Message As String = VS.MoveBooking(General.Username, General.Password, UserID, OriginalResourceID, DestinationResourceID, SelectedAppointmentID, General.ConvertDateKindToUnspecified(e.SourceAppointment.Start), General.ConvertDateKindToUnspecified(e.SourceAppointment.End), eUser.AccessControl.UserID, False)
                Me.Cursor = Cursors.Default

                If Message <> "" Then
                    General.MsgBoxDX("Error editing booking: " & Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.EditedAppointment.Start = e.SourceAppointment.Start
                    e.EditedAppointment.End = e.SourceAppointment.End
                    e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                    e.Handled = True
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error editing booking: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.EditedAppointment.Start = e.SourceAppointment.Start
                e.EditedAppointment.End = e.SourceAppointment.End
                e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
                e.Handled = True
            End Try


            ' Handled is also set after a successful move.
            e.Handled = True

        Catch ex As Exception
            ' Any unexpected error during the checks reverts the drop in full and resets the
            ' cursor before reporting.
            e.EditedAppointment.Start = e.SourceAppointment.Start
            e.EditedAppointment.End = e.SourceAppointment.End
            e.EditedAppointment.ResourceId = e.SourceAppointment.ResourceId
            e.Handled = True
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("sc1_AppointmentDrop Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub sc1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventArgs) Handles sc1.AppointmentViewInfoCustomizing

        Try

            ' Scheme 0 keeps the scheduler's own colours. Scheme 1 uses the MC colour when
            ' OwnerBooking is 0 and the owner colour for any other value. Scheme 2 uses the
            ' booking category's stored colours.
            Select Case My.Settings.BookingScheduleColorScheme

                Case 0
                    Exit Sub
                Case 1
                    Dim IsOwnerBooking As Integer = e.ViewInfo.Appointment.GetValue(SS1, "OwnerBooking")
                    If IsOwnerBooking = 0 Then
                        e.ViewInfo.Appearance.BackColor = Color.FromArgb(My.Settings.BookingScheduleMCBookingColor)

                    Else
                        e.ViewInfo.Appearance.BackColor = Color.FromArgb(My.Settings.BookingScheduleOwnerBookingColor)
                    End If
                Case 2
                    Dim BookingID As Integer = e.ViewInfo.Appointment.GetValue(SS1, "BookingCategory")
                    ' Category 1 keeps the default appearance.
                    If BookingID = 1 Then Exit Sub
                    Dim CatColor As Integer
                    ' The colours come from the category row whose ID matches, with stored
                    ' integers converted through FromArgb. If the lookup fails, the swallowed
                    ' exception leaves the appointment with whatever appearance was already set.
                    CatColor = BSBookingCategories(BSBookingCategories.Find("ID", BookingID))("Color")
                    e.ViewInfo.Appearance.BackColor = Color.FromArgb(CatColor)

                    Dim TXTColor As Integer
                    TXTColor = BSBookingCategories(BSBookingCategories.Find("ID", BookingID))("TextColor")
                    e.ViewInfo.Appearance.ForeColor = Color.FromArgb(TXTColor)

            End Select

        Catch ex As Exception

        End Try

    End Sub

    Private Sub radColorScheme_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radColorScheme.EditValueChanged
        If IsDBNull(radColorScheme.EditValue) Then Exit Sub
        ' A DBNull value is ignored. The colour panel is enabled only for scheme 1, the only
        ' scheme that reads the two stored booking colours.
        Select Case radColorScheme.EditValue

            Case 0
                pnlColors.Enabled = False

            Case 1
                pnlColors.Enabled = True
            Case 2
                pnlColors.Enabled = False
        End Select

        RePaintSchedule()

    End Sub

    Public Sub GetBookingCategories()
        Me.Cursor = Cursors.WaitCursor

        Try


            ' Categories are loaded for the account chosen in gleMCs when viewing another
            ' account's bookings, and for the current user otherwise. The first returned table is
            ' bound, and scheme 2 colouring reads from it.
            If ViewingOtherMCBookings Then
                dsBookingCategories = VS.GetBookingCategories(gleMCs.EditValue)
            Else
                dsBookingCategories = VS.GetBookingCategories(UserID)
            End If
            BSBookingCategories.DataSource = dsBookingCategories.Tables(0)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading booking categories: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' The refresh and cursor reset run even after a load error, so the schedule redraws with
        ' whatever categories are bound.
        sc1.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub sc1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles sc1.DoubleClick
        'Select property and temporary place it in bookings screen

        If ViewingOtherMCBookings Then Exit Sub
        ' With no appointment selected, the selected resource's Id is written to the main form's
        ' PL editor unless it is a supplier property, and errors are ignored. With an appointment
        ' selected, supplier properties open the total summary and all others open the bookings
        ' manager.
        If sc1.SelectedAppointments.Count = 0 Then
            Try
                If Not sc1.SelectedResource.CustomFields("SupplierProperty") Then
                    frmCylavio.PL.EditValue = sc1.SelectedResource.Id
                End If
            Catch ex As Exception
            End Try
        Else
            If sc1.SelectedResource.CustomFields("SupplierProperty") Then
                ShowTotalBookingSummary()
            Else
                ShowInBookingsManager()
            End If

        End If

    End Sub

    Public Sub GotoBooking(ByVal PID As Integer, ByVal BID As Integer)
        ' PL is set first, then the bookings screen is shown, and only then is the booking with
        ' this ID located.
        frmCylavio.PL.EditValue = PID

        frmCylavio.ShowBookings()
        General.pnlBookings.GotoBooking(BID)
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub btnRefreshMCView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshMCView.Click
        ' Bookings are reloaded before categories, so the refreshed appointments are coloured with
        ' the freshly loaded categories.
        LoadAllBookings(False)
        GetBookingCategories()
    End Sub


    Private Sub ckShowDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckShowDays.CheckedChanged
        SetFilter()
    End Sub


    Private Sub cmbBedrooms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub SetFilter()

        sc1.BeginUpdate()

        ' When checked, the day scale is enabled at 33 pixels wide. When unchecked, it is disabled
        ' and set to 22. The outer update batch also covers the nested batch in
        ' FilterScheduleControl, so both changes redraw once.
        If ckShowDays.Checked Then
            sc1.Views.TimelineView.Scales(1).Width = 33
            sc1.Views.TimelineView.Scales(1).Enabled = True
        Else
            sc1.Views.TimelineView.Scales(1).Width = 22
            sc1.Views.TimelineView.Scales(1).Enabled = False
        End If

        FilterScheduleControl()
        sc1.EndUpdate()

    End Sub

    Public Sub FilterScheduleControl()
        Dim strFilter As String
        ' This expression is true for every row, so the filter keeps all resources visible.
        strFilter = "1 = 1 "


        sc1.BeginUpdate()
        SS1.Resources.Filter = strFilter
        sc1.EndUpdate()
    End Sub


    Private Sub gleMCs_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gleMCs.EditValueChanged
        ' Switching the selected account reloads the categories that scheme 2 colouring uses.
        GetBookingCategories()
    End Sub


    Private Sub ckHighlightSelectedDays_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckHighlightSelectedDays.CheckedChanged
        RePaintSchedule()
    End Sub


    Private Sub btniCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btniCal.Click

        ShowPleaseWait("Exporting to iCal")
        Me.Cursor = Cursors.WaitCursor
        Try

            ' A new exporter is built over SS1 on each click and written to Reservations.ics under
            ' the iCal subfolder. The subfolder is created first if it is missing.
            iCalExporter = New DevExpress.XtraScheduler.iCalendar.iCalendarExporter(SS1)

            iCalExporter.CustomPropertyIndentifier = "Cylavio"


            iCalExporter.ProductIdentifier = "Cylavio Property Manager"
            My.Computer.FileSystem.CreateDirectory(ApplicationDataFolder & "/iCal")
            iCalExporter.Export(ApplicationDataFolder & "/iCal/Reservations.ics")
            Me.Cursor = Cursors.Default
            ' The wait dialog and cursor are reset on both the success and the error path. On
            ' success, the output folder is then opened.
            HidePleaseWait()
            Process.Start(ApplicationDataFolder & "/iCal")
        Catch ex As Exception
            HidePleaseWait()
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error exporting to iCal: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub
End Class
