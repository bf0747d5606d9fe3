' A resource-grouped timeline scheduler that lists properties as resources and shows their
' bookings, with loading and custom painting driven by the user's flags and settings. The
' constructor fixes the view and hides features the user lacks. Load restores the
' resources-per-page value. LoadAllBookings fetches properties into DS and bookings into
' DSScheduledBookings from the web service and binds them through the binding sources. The
' scheduler event handlers then read the storage SS1, mainly each resource's "AOAProperty" custom
' field, to relax conflicts, hatch time cells and add appointment icons.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing

Partial Public Class PanelBookingsSchedule
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public HighContrastMode As Boolean = False

    Public Sub New()

        InitializeComponent()

        General.ShowPleaseWait("Loading ...")

        ' InitializeComponent must already have run, since these lines configure the
        ' designer-created scheduler sc1: timeline view, one row per resource, and no navigation
        ' buttons or resource navigator.
        sc1.ActiveView.NavigationButtonVisibility = NavigationButtonVisibility.Never
        sc1.ResourceNavigator.Visibility = ResourceNavigatorVisibility.Never
        sc1.GroupType = SchedulerGroupType.Resource
        sc1.ActiveViewType = SchedulerViewType.Timeline
        sc1.OptionsView.ResourceHeaders.RotateCaption = False
        ' Starting the view one day before now keeps yesterday visible at the left edge of the
        ' timeline.
        sc1.Start = DateAdd(DateInterval.Day, -1, Now)
        sc1.ActiveView.ResourcesPerPage = My.Settings.ResourcesPerPage

        ' The colour settings tab is hidden for any user without the MC flag, and the export
        ' button is shown only for admin users.
        If Not eUser.MC Then
            tabColorSettings.PageVisible = False
        End If

        If eUser.IsCylavioAdmin Then
            btnExport.Visible = True
        End If

        ' The AOA tree column, cut button and unallocated-properties button follow the user's
        ' AOAEnabed flag, which also gates the AOA hatching in sc1_CustomDrawTimeCell.
        ResourceTreeAoACategory.Visible = eUser.AOAEnabed
        btnCut.Visible = eUser.AOAEnabed
        btnShowUnallocatedAOAProperties.Visible = eUser.AOAEnabed

    End Sub

    '***************************************************************'
    ' Name       : PanelBookingsSchedule_Load
    ' Purpose    : Load control
    '
    ' Parameters : Polymorphic
    ' Returns    : Polymorphic
    '
    '***************************************************************'
    Private Sub PanelBookingsSchedule_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Copies the checkbox state into FilterPropertiesByDate before the window layout is
        ' loaded.
        FilterPropertiesByDate = ckShowOnlyAvailableInScheduler.Checked

        'Set up the scheduler layout
        LoadWindowLayout(False)

        Try
            Dim perPage As Integer = My.Settings.ResourcesPerPage
            ' For an Integer, Nothing compares as 0, so a stored value of 0 falls back to 25 rows.
            ' Any exception while reading or applying the setting also ends at 25, and the tracker
            ' is kept in step with the view.
            If perPage = Nothing Then perPage = 25
            sc1.ActiveView.ResourcesPerPage = perPage
            TrackerRescourcesPerPage.EditValue = perPage
        Catch ex As Exception
            sc1.ActiveView.ResourcesPerPage = 25
            TrackerRescourcesPerPage.EditValue = 25
        End Try

        'Show the date navigator
        DockPanelDateNavigator.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible

    End Sub

    Public dsBookingCategories As New DataSet
    Friend DSScheduledBookings As New DataSet
    Public ViewingOtherMCBookings As Boolean = False

    Public Sub GetMCBookingAccess()

        'Retrieves the MCs authorised to the user and the user. If there are no authorisations, then don't show the MC schedule
        Dim accessDS As DataSet = VS.GetMCBookingScheduleAccess(Username, Password, UserID)
        ' The returned table includes the user themself, so one row means no other MC has granted
        ' access. With 0 or 1 rows the MC picker panel is hidden, though bsMCs is still bound.
        If Not accessDS.Tables(0).Rows.Count > 1 Then
            pnlMCSchedule.Visible = False
        Else
            pnlMCSchedule.Visible = True
        End If
        bsMCs.DataSource = accessDS.Tables(0)

    End Sub

    '***************************************************************'
    ' Name       : LoadAllBookings
    ' Purpose    : Loads all the schedule resources and appointments
    '
    ' Parameters : Polymorphic
    ' Returns    : Polymorphic
    '
    '***************************************************************'
    Public DS As New DataSet 'Properties for the owner of the selected MC only for navigation tree view
    ''' <summary>
    ''' With GetBookingsOnly True the property list in DS and the booking categories are kept, and
    ''' only the bookings are fetched again.
    ''' </summary>
    Sub LoadAllBookings(Optional GetBookingsOnly As Boolean = False)

        Cursor = Cursors.WaitCursor
        Status("Loading Bookings...")

        General.ShowPleaseWait("Loading ...")

        ' An empty picker gives 0, which selects the user's own bookings. Any other id loads the
        ' bookings of that authorised MC and sets ViewingOtherMCBookings.
        Dim MCUserID As Integer = gleMCs.EditValue

        'If retrieving bookings only, then do not get the properties
        If MCUserID = Nothing Then
            'Get all the owners properties from WebService
            ViewingOtherMCBookings = False
            If GetBookingsOnly = False Then DS = VS.GetMCAndSupplierPropertyList(Username, Password, UserID)
            'Load the owner's scheduled bookings from WebService
            DSScheduledBookings = VS.GetBookings(Username, Password, OwnerUserID, UserID, 0, False, 0, True, Now)
            ' The AOA category lookups are rebound only in this branch. When viewing another MC
            ' they keep whatever source they had before.
            gleAOACategory.DataSource = DSScheduledBookings.Tables("AOACategories")
            gleAOACategoryResourceHeader.DataSource = DSScheduledBookings.Tables("AOACategories")

        Else 'Viewing another MC's bookings
            ViewingOtherMCBookings = True
            If GetBookingsOnly = False Then DS = VS.GetAuthorisedMCsPropertyList(Username, Password, UserID, MCUserID)
            DSScheduledBookings = VS.GetAuthorisedMCsBookings(Username, Password, UserID, MCUserID)
        End If

        Status("")

        ' Rebinding both sources between BeginUpdate and EndUpdate lets the scheduler redraw once
        ' instead of after each change.
        sc1.BeginUpdate()
        BSAllBookings.DataSource = DSScheduledBookings.Tables(0)

        'The navigation tree
        BSResources.DataSource = DS.Tables(0)
        ' Sorting on AOAProperty first groups the properties by that flag before ordering them by
        ' name.
        BSResources.Sort = "AOAProperty,MCPropertyName"

        'Do not show more buttons
        sc1.Views.TimelineView.ShowMoreButtons = False
        sc1.EndUpdate()

        If GetBookingsOnly = False Then GetBookingCategories()

        'Refresh the unallocated appointment cut box if it is visible
        If DockPanelUnallocatedAOABookings.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible Then
            ' The cut box and its filter are refreshed only while the unallocated AOA dock is
            ' visible.
            RefreshCutBox()
            FilterBookings()
        End If

        Cursor = Cursors.Default

        General.HidePleaseWait()

    End Sub

    ''' <summary>
    ''' Only conflicts on resources whose "AOAProperty" is not true are kept, with DBNull read as
    ''' false. Overlapping bookings are therefore allowed on AOA properties. For example, 3
    ''' conflicts with 2 on an AOA property leave 1.
    ''' </summary>
    Private Sub sc1_AllowAppointmentConflicts(ByVal sender As Object, ByVal e As AppointmentConflictEventArgs) Handles sc1.AllowAppointmentConflicts
        Dim orgConflicts As AppointmentBaseCollection = e.Conflicts
        Dim newConflicts As New AppointmentBaseCollection()
        For i As Integer = 0 To orgConflicts.Count - 1
            Dim rId As Integer = CInt((orgConflicts(i)).ResourceId)
            If Not If(IsDBNull(SS1.Resources.GetResourceById(rId).CustomFields("AOAProperty")), False,
                      SS1.Resources.GetResourceById(rId).CustomFields("AOAProperty")) Then
                newConflicts.Add(e.Conflicts(i))
            End If
        Next i
        ' The survivors were gathered into a separate collection first, so e.Conflicts is not
        ' changed while it is being walked.
        e.Conflicts.Clear()
        e.Conflicts.AddRange(newConflicts)
    End Sub

    Private Sub sc1_CustomDrawTimeCell(ByVal sender As Object, ByVal e As CustomDrawObjectEventArgs) Handles sc1.CustomDrawTimeCell

        Dim changedTile As Boolean = False

        ' While the AOA feature is on and no export is running, every time cell of an AOA property
        ' is filled with a green zigzag hatch. The rectangle is shrunk 1 pixel on each side so
        ' cell borders stay visible, and the cell is marked handled.
        If eUser.AOAEnabed And ExportingSC1 = False Then

            Dim cell As DevExpress.XtraScheduler.Drawing.TimeCell = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.TimeCell)

            If cell IsNot Nothing AndAlso TypeOf cell Is DevExpress.XtraScheduler.Drawing.TimeCell Then

                Dim resourceId As Object = cell.Resource.Id

                Dim PropertyID As Integer = -1

                ' Resource ids that do not parse as an integer, or that are 0 or below, are
                ' skipped, so they are never looked up in SS1.
                If Integer.TryParse(resourceId.ToString(), PropertyID) Then
                    If PropertyID > 0 Then

                        Dim AOA As Boolean = If(IsDBNull(SS1.Resources.GetResourceById(PropertyID).CustomFields("AOAProperty")), False,
                                                 SS1.Resources.GetResourceById(PropertyID).CustomFields("AOAProperty"))
                        If AOA = True Then

                            Dim rect As Rectangle = e.Bounds
                            rect.Inflate(-1, 0)
                            Using hb As New System.Drawing.Drawing2D.HatchBrush(Drawing2D.HatchStyle.ZigZag, Color.Green, Color.Transparent)
                                e.Cache.Graphics.FillRectangle(hb, rect)
                            End Using
                            e.Handled = True

                        End If
                    End If
                End If

            End If

        End If

        ' While the unallocated AOA dock is open, the selected booking's start day is hatched
        ' green and its finish day red. DrawDefault runs only if the AOA hatch did not already
        ' paint, so the highlight lays over either one.
        If DockPanelUnallocatedAOABookings.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible And ExportingSC1 = False Then

            If e.Handled = False Then
                e.DrawDefault()
            End If
            Dim cell As DevExpress.XtraScheduler.Drawing.TimeCell = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.TimeCell)

            Dim StartDate As DateTime = SelectedBookingDateFrom
            Dim FinishDate As DateTime = SelectedBookingDateTo


            If cell.Interval.Start.Date = StartDate Then
                Using hb As New System.Drawing.Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Green, Color.Transparent)
                    e.Cache.Graphics.FillRectangle(hb, e.Bounds)
                End Using
            End If

            If cell.Interval.Start.Date = FinishDate Then
                Using hb As New System.Drawing.Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Red, Color.Transparent)
                    e.Cache.Graphics.FillRectangle(hb, e.Bounds)
                End Using
            End If

            ' Marking the cell handled stops the scheduler from painting its default cell over the
            ' hatching.
            e.Handled = True

        Else

            ' Without the dock, highlighting depends on the BookingScheduleHighLightSelectedDays
            ' setting. When it is off and no AOA hatch applied, the scheduler draws the cell
            ' normally.
            If My.Settings.BookingScheduleHighLightSelectedDays = True And ExportingSC1 = False Then

                If e.Handled = False Then
                    e.DrawDefault()
                End If


                Dim cell As DevExpress.XtraScheduler.Drawing.TimeCell = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.TimeCell)

                If My.Settings.BookingScheduleHighLightSelectedDays = True Then

                    ' With exactly one appointment selected, its start day is hatched green and
                    ' its end day red. Otherwise the selected time interval decides the painting.
                    If sc1.SelectedAppointments.Count = 1 Then

                        Dim StartDate As Date = sc1.SelectedAppointments(0).Start.Date
                        Dim FinishDate As Date = sc1.SelectedAppointments(0).End.Date

                        If cell.Interval.Start.Date = StartDate Then
                            Using hb As New System.Drawing.Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Green, Color.Transparent)
                                e.Cache.Graphics.FillRectangle(hb, e.Bounds)
                            End Using
                        End If

                        If cell.Interval.Start.Date = FinishDate Then
                            Using hb As New System.Drawing.Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Red, Color.Transparent)
                                e.Cache.Graphics.FillRectangle(hb, e.Bounds)
                            End Using
                        End If

                    Else

                        'OR If the single day is selected, draw the day in blue
                        If sc1.SelectedInterval.Duration.Days = 1 Then
                            If cell.Interval.Start.Date = sc1.SelectedInterval.Start.Date Then
                                Using sb As New SolidBrush(Color.Blue)
                                    e.Cache.Graphics.FillRectangle(sb, e.Bounds)
                                End Using
                            End If
                        End If

                        'OR multiple days selected in the scheduler, then paint the rectangles
                        If sc1.SelectedInterval.Duration.Days > 1 Then

                            ' since end marks the beginning of the next day
                            ' it can be excluded from the selected interval
                            If cell.Interval.Start.Date = sc1.SelectedInterval.Start.Date Then
                                Using hb As New System.Drawing.Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Green, Color.Transparent)
                                    e.Cache.Graphics.FillRectangle(hb, e.Bounds)
                                End Using

                            End If
                            ' Subtracting one minute moves the exclusive end onto the last
                            ' selected day. For example, a selection from the 3rd 00:00 to the 6th
                            ' 00:00 gives the 5th 23:59, so the 5th is painted red.
                            If cell.Interval.Start.Date = DateAdd(DateInterval.Minute, -1, sc1.SelectedInterval.End).Date Then
                                Using hb As New System.Drawing.Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Red, Color.Transparent)
                                    e.Cache.Graphics.FillRectangle(hb, e.Bounds)
                                End Using
                            End If
                        End If
                    End If
                End If

                e.Handled = True

            End If
        End If

    End Sub

    Private Sub sc1_InitAppointmentImages(ByVal sender As Object, ByVal e As AppointmentImagesEventArgs) Handles sc1.InitAppointmentImages

        Dim b As Boolean

        ' A pool icon is added only when PoolHeat is non-null and true.
        If Not IsDBNull(e.Appointment.GetValue(SS1, "PoolHeat")) Then
            b = (CBool(e.Appointment.GetValue(SS1, "PoolHeat")))
            If b = True Then
                Dim imageInfo As New AppointmentImageInfo
                imageInfo.Image = My.Resources.navPool16
                e.ImageInfoList.Add(imageInfo)
            End If
        End If

        ' A DBNull AOACategory becomes 0, which reads as false.
        Dim AOACat As Boolean = If(IsDBNull(e.Appointment.GetValue(SS1, "AOACategory")), 0,
                                   e.Appointment.GetValue(SS1, "AOACategory"))

        Dim OtherMCBooking As Boolean = e.Appointment.GetValue(SS1, "OwnerBooking")

        ' The overdrawn icon marks AOA-category bookings whose OwnerBooking is false. It follows
        ' any pool icon in the list.
        If AOACat And Not OtherMCBooking Then
            Dim imageInfo As New AppointmentImageInfo
            imageInfo.Image = My.Resources.navOverdrawn16
            e.ImageInfoList.Add(imageInfo)
        End If

    End Sub

End Class
