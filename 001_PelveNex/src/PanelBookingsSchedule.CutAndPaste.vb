' Implements cut and paste of bookings between the booking scheduler and a grid of bookings parked
' on AOA properties. Cut checks the scheduler's selected appointments and sends the eligible ones
' to a web service that moves them to the first AOA property in DS. It then repeats the move in
' DSScheduledBookings and shows or refreshes the unallocated panel. FilterBookings limits
' BSBookings, the source behind that panel's grid, to bookings on AOA properties; clicking a row
' passes its dates to UpdateScheduler, and Paste moves the current grid booking onto the
' scheduler's selected resource through a second web call. The other handlers wire shortcuts, cell
' styling, tooltips and dock-panel behaviour.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Utils
Imports DevExpress.Utils.ToolTipControllerShowEventArgs
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars.Docking

Partial Public Class PanelBookingsSchedule
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub Cut()
        ' An empty selection, demo mode or a user without AOA rights ends the cut silently, before
        ' the cursor changes.
        If sc1.SelectedAppointments.Count = 0 Or DemoMode Or Not (eUser.AOAEnabed) Then Exit Sub

        'Check that all selected bookings can be AOA'd
        Dim BookingCount As Integer = sc1.SelectedAppointments.Count
        ' The wait cursor is set here, so every early exit below puts the default cursor back
        ' before showing its message.
        Me.Cursor = Cursors.WaitCursor
        Dim DefaultAOAPropertyID As Integer = 0
        ' The cut target is the first row in DS's first table whose AOAProperty is true. Every
        ' eligible booking gets its ID as NewPropertyID, and 0 means no such row exists.
        For Each row In DS.Tables(0).Rows
            If Not (row("AOAProperty")) Then Continue For
            DefaultAOAPropertyID = row("ID")
            Exit For
        Next
        If DefaultAOAPropertyID = 0 Then
            Me.Cursor = Cursors.Default
            MsgBoxDX("You must set up at least 1 AOA property before you can use this function",
                     "No AOA Property found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' These flags record why the scan stopped. The loop leaves at the first booking that fails
        ' a check, so at most one flag is set. The checks after the loop report it in the order
        ' owner, past, no-move, then CRS or supplier.
        Dim CRSOrWebsiteBooking As Boolean = False
        Dim AllowMoveOnBookingScheduler As Boolean = True
        Dim ContainsPastBookings As Boolean = False
        Dim SelectedAnOwnerBooking As Boolean = False
        Dim SelectedASupplierProperty As Boolean = False

        ' The array has one entry per selected appointment. Entries after a failed check stay
        ' Nothing, but any failed check ends the method before the array is sent.
        Dim CCWS(BookingCount - 1) As CylavioWS.sCutBookings
        Dim i As Integer = 0
        For i = 0 To sc1.SelectedAppointments.Count - 1
            Dim apt As Appointment = sc1.SelectedAppointments(i)

            CCWS(i) = New CylavioWS.sCutBookings
            Dim BookingID As Integer = apt.GetValue(SS1, "ID")
            Dim PropertyID As Integer = apt.GetValue(SS1, "VillaID")
            Dim BookingCategoryID As Integer = apt.GetValue(SS1, "BookingCategory")

            Dim DateTo As Date = apt.GetValue(SS1, "DateTo")

            Dim BookingAllowsMove As Boolean = apt.GetValue(SS1, "AllowMoveOnBookingScheduler")
            SelectedAnOwnerBooking = apt.GetValue(SS1, "OwnerBooking")
            ' A DBNull AOA category counts as 0, which makes the booking ineligible at the AOA
            ' test further down.
            Dim AOACategoryID As Integer = If(IsDBNull(apt.GetValue(SS1, "AOACategory")), 0, apt.GetValue(SS1, "AOACategory"))

            If SelectedAnOwnerBooking Then
                'Selection contains owner property booking
                SelectedAnOwnerBooking = True
                Exit For
            End If

            ' Only dates are compared, so a booking that departs today counts as past. Example:
            ' today is day 10, so DateTo day 10 stops the cut and DateTo day 11 passes.
            If DateTo.Date <= Date.Now.Date Then
                'Selection contains past bookings
                ContainsPastBookings = True
                Exit For
            End If


            If BookingCategoryID = 56 Or BookingCategoryID = 152 Then
                'Selection is CRS or website booking 
                CRSOrWebsiteBooking = True
                Exit For
            End If

            If Not (BookingAllowsMove) Then
                AllowMoveOnBookingScheduler = False
                Exit For
            End If

            ' SupplierProperty and AOAProperty are custom fields of the booking's resource, found
            ' by PropertyID, and a DBNull value reads as False.
            Dim BookingIsSupplier As Boolean = If(IsDBNull(SS1.Resources.GetResourceById(PropertyID).CustomFields("SupplierProperty")) = True,
                                             False, SS1.Resources.GetResourceById(PropertyID).CustomFields("SupplierProperty"))

            If BookingIsSupplier Then
                SelectedASupplierProperty = True
                Exit For
            End If

            Dim AOAProperty As Boolean = If(IsDBNull(SS1.Resources.GetResourceById(PropertyID).CustomFields("AOAProperty")) = True,
                                             False, SS1.Resources.GetResourceById(PropertyID).CustomFields("AOAProperty"))


            ' A booking that passes every earlier check is cut only if its property is not already
            ' an AOA property and its AOA category is positive. Otherwise its entry keeps
            ' BookingID 0 and the cut goes ahead for the rest. The status line reports the skip,
            ' the service still receives the entry, and the local update below ignores it.
            If AOAProperty = False And AOACategoryID > 0 And DateTo.Date > Date.Now.Date Then
                'Can do AOA
                CCWS(i).BookingID = BookingID
                CCWS(i).OldPropertyID = PropertyID
                CCWS(i).NewPropertyID = DefaultAOAPropertyID
            Else
                'This booking cannot be AOA'd
                CCWS(i).BookingID = 0
                Status("Booking(s) not AOA")
            End If

        Next


        ' Each check restores the cursor before its message. The last check shares one message
        ' between the CRS/website case and the supplier case.
        If SelectedAnOwnerBooking Then
            Me.Cursor = Cursors.Default
            MsgBoxDX("Your selection contains an owner booking.",
                     "Unable to cut", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If ContainsPastBookings Then
            Me.Cursor = Cursors.Default
            MsgBoxDX("Your selection contains a past booking. ",
                 "Unable to cut", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Not (AllowMoveOnBookingScheduler) Then
            Me.Cursor = Cursors.Default
            MsgBoxDX("Your selection contains a booking category set not to allow moving. ",
                 "Unable to cut", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If CRSOrWebsiteBooking Or SelectedASupplierProperty Then
            Me.Cursor = Cursors.Default
            MsgBoxDX("Your selection contains CRS bookings or 3rd party bookings. ",
                     "Unable to cut", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If (i >= 0) Then
            'Cut bookings
            Try
                ' The whole array, zero-ID entries included, goes to the service in one call, and
                ' an empty response string means success. Any other response leaves the local rows
                ' unchanged and shows no message.
                Dim Response As String = VS.CutBookingsFromScheduler(Username, Password, UserID, eUser.AccessControl.UserID, CCWS)
                If Response = "" Then
                    ' Each entry with a positive BookingID has its local row moved to the AOA
                    ' target, so the scheduler shows the change without a reload.
                    For Each bWS As CylavioWS.sCutBookings In CCWS
                        'Move each individual booking to the unallocated property
                        If bWS.BookingID > 0 Then
                            ' DataTable.Select with an "ID=n" filter expression, and the first
                            ' match is updated.
                            Dim bRows() As DataRow = DSScheduledBookings.Tables(0).Select("ID=" & bWS.BookingID)
                            If Not (bRows Is Nothing) Then
                                bRows(0)("VillaID") = bWS.NewPropertyID
                            Else
                                Me.Cursor = Cursors.Default
                                MsgBox("Error")
                            End If
                        End If
                    Next
                End If
                ' AcceptChanges marks the edited VillaID values as unchanged rows in
                ' DSScheduledBookings.
                DSScheduledBookings.AcceptChanges()

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error cutting reservations: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After an exception the local data is committed as it stands, and then
                ' LoadAllBookings(True) is called.
                DSScheduledBookings.AcceptChanges()
                LoadAllBookings(True)
            End Try

            ' When the panel is not fully visible, ShowUnallocatedAOAProperties is called;
            ' otherwise RefreshCutBox is called.
            If Not (DockPanelUnallocatedAOABookings.Visibility = DockVisibility.Visible) Then
                ShowUnallocatedAOAProperties()
            Else
                RefreshCutBox()
            End If

            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub sc1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles sc1.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+X does not cut.
        If e.KeyCode = Keys.X AndAlso e.Modifiers = Keys.Control Then
            'Cut
            Cut()
        End If
    End Sub
    Private Sub PanelBookingsSchedule_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+V on the control itself pastes only while the unallocated panel is visible.
        If e.KeyCode = Keys.V AndAlso e.Modifiers = Keys.Control And DockPanelUnallocatedAOABookings.Visibility = DockVisibility.Visible Then
            'Paste
            Paste()
        End If
    End Sub

    ''' <summary>
    ''' The property table that FilterBookings reads. FilterBookings replaces it with DS when it
    ''' holds no tables.
    ''' </summary>
    Public Property dsProperties As DataSet
        Get
            Return _dsProperties
        End Get
        Set(value As DataSet)
            _dsProperties = value
        End Set
    End Property
    ''' <summary>
    ''' Builds a BindingSource filter that keeps bookings on any AOA property. Example: AOA IDs 4
    ''' and 9 give "(1 = 1) AND ( VillaID = 4 OR VillaID = 9 ) ". With no AOA properties the filter
    ''' is just "(1 = 1) ", which keeps every row.
    ''' </summary>
    Public Sub FilterBookings()
        If dsProperties.Tables.Count = 0 Then dsProperties = DS


        Try
            Dim s As String = "(1 = 1) "
            ' The dictionary is keyed on property ID. A repeated ID makes Add throw, the Catch
            ' shows the message, and BSBookings keeps its previous filter.
            Dim ResourceIDs As New Dictionary(Of Integer, Integer)
            For Each row In dsProperties.Tables(0).Rows
                If Not (row("AOAProperty")) Then Continue For
                ResourceIDs.Add(row("ID"), row("ID"))
            Next
            If ResourceIDs.Count > 0 Then
                s &= "AND ( "
                Dim ItemCount As Integer = 0
                For Each kvp As KeyValuePair(Of Integer, Integer) In ResourceIDs
                    ' ItemCount marks the last ID, so " OR " is placed only between IDs.
                    s &= "VillaID = " & kvp.Value & If(ItemCount = ResourceIDs.Count - 1, " ", " OR ")
                    ItemCount += 1
                Next
                s &= ") "

            End If

            BSBookings.Filter = s
        Catch ex As Exception
            MsgBoxDX("FilterBookings Error: " & ex.Message,
    "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub DockPanelUnallocatedAOABookings_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DockPanelUnallocatedAOABookings.KeyDown
        ' This handler does not test visibility itself, but Paste exits first when the panel is
        ' not visible.
        If e.KeyCode = Keys.V AndAlso e.Modifiers = Keys.Control Then
            Paste()
        End If
    End Sub
    Private Sub DockPanelUnallocatedAOABookings_VisibilityChanged(sender As Object, e As DevExpress.XtraBars.Docking.VisibilityChangedEventArgs) Handles DockPanelUnallocatedAOABookings.VisibilityChanged
        ' When the panel moves to auto-hide, the available-only option is switched off.
        If e.Visibility = DockVisibility.AutoHide Or e.Visibility = DockVisibility.AutoHide Then
            ckShowOnlyAvailableInScheduler.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Set by UpdateScheduler from the current grid booking. ScrollSchedulerToFocussedDate reads
    ''' it.
    ''' </summary>
    Public Property SelectedBookingDateFrom As Date
        Get
            Return _SelectedBookingDateFrom
        End Get
        Set(ByVal value As Date)
            _SelectedBookingDateFrom = value
        End Set
    End Property
    Public Property SelectedBookingDateTo As Date
        Get
            Return _SelectedBookingDateTo
        End Get
        Set(ByVal value As Date)
            _SelectedBookingDateTo = value
        End Set
    End Property
    ''' <summary>
    ''' Runs only with a current grid row. It takes the booking's dates with times stripped and sets
    ''' them as the FilterPropertyDatesAvailable interval. It copies the checkbox into
    ''' FilterPropertiesByDate, and both values are set before RefreshScheduler is called.
    ''' </summary>
    Public Sub UpdateScheduler()
        If BSBookings.Position >= 0 Then
            Me.SelectedBookingDateFrom = CDate(BSBookings.Current("DateFrom")).Date
            Me.SelectedBookingDateTo = CDate(BSBookings.Current("DateTo")).Date
            Dim ti As New TimeInterval
            ti.Start = Me.SelectedBookingDateFrom
            ti.End = Me.SelectedBookingDateTo
            FilterPropertyDatesAvailable = ti
            FilterPropertiesByDate = ckShowOnlyAvailableInScheduler.Checked
            RefreshScheduler()
        End If
    End Sub

    Private Sub ckShowOnlyAvailableInScheduler_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckShowOnlyAvailableInScheduler.CheckedChanged
        ' Only the flag is stored here. The scheduler is not refreshed until UpdateScheduler or
        ' RefreshScheduler runs.
        FilterPropertiesByDate = ckShowOnlyAvailableInScheduler.Checked
    End Sub

    Private Sub btnPaste_Click(sender As System.Object, e As System.EventArgs) Handles btnPaste.Click
        Paste()
    End Sub
    ''' <summary>
    ''' Moves the current grid booking, with its dates unchanged, onto the resource selected in the
    ''' scheduler. The dock panel must be visible, and demo mode or no current row does nothing.
    ''' </summary>
    Public Sub Paste()
        If Not (DockPanelUnallocatedAOABookings.Visibility = DockVisibility.Visible) Then Exit Sub
        If BSBookings.Position >= 0 And Not (DemoMode) Then
            'Paste

            Dim BookingID As Integer = BSBookings.Current("ID")
            Dim CutPropertyID As Integer = BSBookings.Current("VillaID")
            Dim NewPropertyID As Integer = sc1.SelectedResource.Id
            Dim NewPropertyName As String = SS1.Resources.GetResourceById(NewPropertyID).Caption
            Dim DateFrom As Date = BSBookings.Current("DateFrom")
            Dim DateTo As Date = BSBookings.Current("DateTo")

            ' The appointments the storage returns for the booking's interval are narrowed to the
            ' target resource. Any match blocks the paste, and that includes the booking itself
            ' when it is pasted back onto its own property.
            Dim appts As List(Of Appointment) = sc1.Storage.GetAppointments(DateFrom, DateTo).Where(Function(apt) apt.ResourceId.Equals(NewPropertyID)).ToList
            If appts.Count > 0 Then
                'Theres a conflict when pasting this  booking at this date 
                MsgBoxDX("There is already a booking preventing you from pasting the booking here",
                     "Booking Conflict", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' A null or False SupplierProperty lets the paste continue. True stops it.
            If Not (IsDBNull(sc1.SelectedResource.CustomFields("SupplierProperty"))) AndAlso sc1.SelectedResource.CustomFields("SupplierProperty") Then
                MsgBoxDX("Cannot move to a supplier property",
                     "Supplier property", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Try
                Me.Cursor = Cursors.WaitCursor
                ' Both dates are converted to Unspecified kind before the call. The cursor is
                ' restored right after the call, whatever the response.
                Dim Response As String = VS.MoveBooking(Username, Password, UserID, CutPropertyID, NewPropertyID, BookingID, General.ConvertDateKindToUnspecified(DateFrom), General.ConvertDateKindToUnspecified(DateTo), eUser.AccessControl.UserID, True)
                Me.Cursor = Cursors.Default
                ' An empty response means the move succeeded. The local row gets the new VillaID,
                ' then the cut box is refreshed, its selection cleared and the scheduler
                ' refreshed, in that order. Any other response text is shown to the user.
                If Response = "" Then
                    'Update booking in datatable
                    Dim bRows() As DataRow = DSScheduledBookings.Tables(0).Select("ID=" & BookingID)
                    If Not (bRows Is Nothing) Then
                        bRows(0)("VillaID") = NewPropertyID
                    Else
                        MsgBox("Error")
                        LoadAllBookings(True)
                    End If

                    RefreshCutBox()
                    DeselectAllFromCutBox()
                    RefreshScheduler()

                Else
                    MsgBoxDX("Error pasting booking: " & Response,
                         "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error pasting booking: " & ex.Message,
                         "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If
    End Sub
    Public Sub DeselectAllFromCutBox()
        ' Clears the row selection in GridViewBookings; Paste calls this after a successful move.
        GridViewBookings.ClearSelection()
    End Sub


    Private Sub BSBookings_CurrentChanged(sender As System.Object, e As System.EventArgs) Handles BSBookings.CurrentChanged

    End Sub

    Private Sub btnScrollScheduleToFocussedDate_Click(sender As System.Object, e As System.EventArgs) Handles btnScrollScheduleToFocussedDate.Click
        ScrollSchedulerToFocussedDate()
    End Sub
    ''' <summary>
    ''' Scrolls only when the stored booking start lies outside the visible interval, and then
    ''' starts a week earlier. Example: start on day 20 with days 1 to 14 visible goes to day 13,
    ''' while a start on day 10 leaves the view where it is.
    ''' </summary>
    Public Sub ScrollSchedulerToFocussedDate()

        Dim visibleStart As Date = sc1.ActiveView.GetVisibleIntervals().Start.Date
        Dim visibleEnd As Date = sc1.ActiveView.GetVisibleIntervals().End.Date

        If SelectedBookingDateFrom < visibleStart Or SelectedBookingDateFrom > visibleEnd Then
            'Scroll to week before date
            sc1.GoToDate(SelectedBookingDateFrom.AddDays(-7))
        End If

    End Sub
    ''' <summary>
    ''' Colours the Code column from the row's booking category, and categories 0 and 1 are left
    ''' unstyled. BindingSource.Find returns -1 when the ID is absent, and no colour is applied in
    ''' that case.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles GridViewBookings.RowCellStyle
        Try
            If e.Column Is colCode Then
                Dim BookingCategoryID As Integer = GridViewBookings.GetRowCellValue(e.RowHandle, "BookingCategory")
                If BookingCategoryID > 1 Then
                    Dim BSBookingCategoriesIndex As Integer = If(IsDBNull(BSBookingCategories.Find("ID", BookingCategoryID)) = True, 0,
                                                                 BSBookingCategories.Find("ID", BookingCategoryID))
                    If BSBookingCategoriesIndex >= 0 Then
                        ' Color and TextColor are stored as packed ARGB integers, which
                        ' Color.FromArgb unpacks.
                        Dim GroupColor As Integer = BSBookingCategories(BSBookingCategoriesIndex)("Color")
                        e.Appearance.BackColor = Color.FromArgb(GroupColor)
                        e.Appearance.BackColor2 = Color.White
                        Dim GroupFontColor As Integer = BSBookingCategories(BSBookingCategoriesIndex)("TextColor")
                        e.Appearance.ForeColor = Color.FromArgb(GroupFontColor)
                    End If

                End If
            End If
        Catch ex As Exception
            MsgBox("GridView1_RowCellStyle: " & ex.Message)
        Finally
        End Try
    End Sub

    Private Sub btnShowDateNavigator_Click(sender As System.Object, e As System.EventArgs) Handles btnShowDateNavigator.Click
        DockPanelDateNavigator.Visibility = DockVisibility.Visible
        DockPanelDateNavigator.Dock = DockingStyle.Right
    End Sub
    Private Sub ToolTipController1_BeforeShow(sender As System.Object, e As DevExpress.Utils.ToolTipControllerShowEventArgs) Handles ToolTipController1.BeforeShow
        Try
            ' Only tooltips over appointments are replaced. Any exception is swallowed, and
            ' e.SuperTip stays as it was.
            Dim tooltipController As ToolTipController = DirectCast(sender, ToolTipController)
            Dim vi As AppointmentViewInfo = TryCast(tooltipController.ActiveObject, AppointmentViewInfo)
            If vi Is Nothing Then
                Return
            End If

            Dim superTip As New SuperToolTip()
            Dim args As New SuperToolTipSetupArgs()
            args.Title.Text = "Guest: " & vi.Appointment.Subject
            args.Title.Font = New Font("Arial", 14)
            args.Contents.Text = GetCustomDescription(vi)
            args.Contents.Image = My.Resources.navInfo16
            superTip.Setup(args)

            e.SuperTip = superTip
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Holds an AOA category record. GetAOACategory returns one, and the tooltip text uses its
    ''' Description.
    ''' </summary>
    Public Structure AOACategory
        Public ID As Integer
        Public Description As String
        Public Rank As Integer
    End Structure
    ''' <summary>
    ''' Builds the tooltip body one CrLf-separated line at a time: name, booking ID, arrival,
    ''' departure and, for a positive AOA category, its description. The dates use the "d"
    ''' short-date format of the current culture.
    ''' </summary>
    Public Function GetCustomDescription(ByVal aptViewInfo As AppointmentViewInfo) As String
        Dim str As String
        str = "Name: " & aptViewInfo.Appointment.Subject & ControlChars.CrLf
        str += "Booking ID: " & aptViewInfo.Appointment.CustomFields("ID").ToString() & ControlChars.CrLf
        str += "Arrive: " & Format(aptViewInfo.Appointment.Start.Date, "d") & ControlChars.CrLf
        str += "Depart: " & Format(aptViewInfo.Appointment.End.Date, "d")
        Dim AOACategoryID As Integer = aptViewInfo.Appointment.CustomFields("AOACategory")
        If AOACategoryID > 0 Then
            str += ControlChars.CrLf & "AoA Category: " & GetAOACategory(AOACategoryID).Description
        End If
        Return str
    End Function

    Private Sub btnViewProperty_Click(sender As System.Object, e As System.EventArgs) Handles btnViewProperty.Click
        ' Passes the selected scheduler resource's ID to the preview, with 0 as the second
        ' argument.
        Dim iResource As Integer = sc1.SelectedResource.Id
        frmCylavio.ShowPreviewWebsite(iResource, 0)
    End Sub

    Private Sub btnResetPopupWindowPositions_Click(sender As System.Object, e As System.EventArgs) Handles btnResetPopupWindowPositions.Click
        ' LoadWindowLayout is called with True when the layout reset button is clicked.
        LoadWindowLayout(True)
    End Sub

    Private Sub DockManager1_ClosingPanel(sender As Object, e As DevExpress.XtraBars.Docking.DockPanelCancelEventArgs) Handles DockManager1.ClosingPanel
        'no closing date grid
        Dim panelCount As Integer = e.Panel.Count
        ' Closing is cancelled when the closing panel contains exactly two child panels.
        If panelCount = 2 Then
            e.Cancel = True
        End If
    End Sub
    Private Sub DockManager1_RegisterDockPanel(sender As Object, e As DevExpress.XtraBars.Docking.DockPanelEventArgs) Handles DockManager1.RegisterDockPanel
        ' Container panels, those with child panels, have their caption cleared when registered.
        If e.Panel.Count > 0 Then
            e.Panel.Text = ""
        End If
    End Sub

    Private Sub ResourcesTree1_FocusedNodeChanged(sender As System.Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles ResourcesTree1.FocusedNodeChanged

    End Sub

    Private Sub ResourcesTree1_NodeCellStyle(sender As Object, e As DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs) Handles ResourcesTree1.NodeCellStyle
        'color code aoa properties
        Dim bAOA As Boolean = e.Node.GetValue("AOAProperty")
        If bAOA Then
            e.Appearance.BackColor = Color.LightGreen
        End If

    End Sub

    Private Sub GridViewBookings_RowClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewBookings.RowClick
        ' A row click with a current booking narrows the scheduler to that booking's dates through
        ' UpdateScheduler.
        If BSBookings.Position >= 0 Then
            UpdateScheduler()
        End If
    End Sub

    Private Sub sc1_QueryContinueDrag(sender As Object, e As System.Windows.Forms.QueryContinueDragEventArgs) Handles sc1.QueryContinueDrag

    End Sub

    Private Sub sc1_Click(sender As System.Object, e As System.EventArgs) Handles sc1.Click

    End Sub


    Private Sub sc1_CustomDrawGroupSeparator(sender As System.Object, e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles sc1.CustomDrawGroupSeparator

    End Sub

End Class
