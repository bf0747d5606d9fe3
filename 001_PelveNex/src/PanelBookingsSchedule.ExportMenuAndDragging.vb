' Handles a bookings schedule panel's export, context menu, drag feedback, quoting and filtering.
' The export builds a spreadsheet with one row per property and one column per night from today,
' marking each booked night with 1. The context menu and the move and summary dialogs all act on
' the first selected appointment, and several handlers stop early when bookings of other MCs are
' being viewed or the resource is a supplier property. Resource filtering depends on
' FilterPropertiesByDate and FilterPropertyDatesAvailable, and the setter of
' FilterPropertiesByDate refreshes the scheduler so that the filter runs again.
Imports DevExpress.XtraScheduler
Imports System.Windows.Forms
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet

Partial Public Class PanelBookingsSchedule
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Members"

#End Region

#Region "Export"

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim dv As DataView
        Dim rwV As DataRowView
        Dim rw, rint As DataRow
        Dim PName As String
        Dim mc, k, diff, Line, x As Integer
        Dim shdate, edate As Date
        Const MaxDateOffset As Integer = 2
        Dim SSf As frmSS = Nothing
        ' Set to True only between BeginUpdate and EndUpdate, so that the Catch block calls
        ' EndUpdate only when an update is still open.
        Dim inUpdate As Boolean = False

        Try
            Me.Cursor = Cursors.WaitCursor
            General.ShowPleaseWait("Creating Spreadsheet")

            SSf = New frmSS
            Dim sheet As Worksheet = SSf.SS1.ActiveWorksheet
            SSf.Show()


            SSf.SS1.BeginUpdate()
            inUpdate = True
            Line = 0 : mc = 0
            sheet.Cells(Line, mc).Font.FontStyle = SpreadsheetFontStyle.Bold
            sheet.Cells(Line, mc).Value = "Reservations Export"

            Line += 1

            'Headings
            sheet.Cells(Line, mc).Value = "A value of '1' indicates the property is booked for that night"

            ' Row 0 holds the title and row 1 the legend; skipping 2 leaves row 2 blank and puts
            ' the date headings on row 3, with property rows starting on row 4.
            Line += 2

            ' The last night column comes from the latest DateTo over all scheduled bookings,
            ' capped at MaxDateOffset years from today.
            shdate = Convert.ToDateTime(DSScheduledBookings.Tables(0).Compute("max(DateTo)", String.Empty)).Date

            edate = DateAdd(DateInterval.Year, MaxDateOffset, Now.Date).Date

            If shdate > edate Then shdate = edate


            ' Column k+1 holds today plus k days, since column 0 holds property names; if today is
            ' D and the capped end is D+3, k runs 0..3 and columns 1..4 cover D..D+3.
            For k = 0 To DateDiff(DateInterval.Day, Now.Date, shdate)
                sheet.Cells(Line, (k + 1)).Value = Format(DateAdd(DateInterval.Day, k, Now.Date), "d")
            Next
            Line += 1

            dv = New DataView(DS.Tables(0))

            dv.Sort = "MCPropertyName ASC"
            For Each rwV In dv
                rw = rwV.Row
                PName = rw.Item("MCPropertyName")
                ' mc no longer counts columns from here on; it holds the property ID that is
                ' matched against each booking's VillaID.
                mc = rw.Item("ID")
                sheet.Cells(Line, 0).Value = PName

                ' Every scheduled booking is scanned for every property, so the work grows with
                ' properties times bookings.
                For Each rint In DSScheduledBookings.Tables(0).Rows
                    If rint.Item("VillaID") = mc Then
                        Dim dt_from, dt_till As Date
                        dt_from = rint.Item("DateFrom")
                        dt_till = rint.Item("DateTo")
                        dt_from = dt_from.Date
                        dt_till = dt_till.Date
                        ' Bookings that ended before today are skipped; nights of still-running
                        ' bookings that fall before today give a negative column offset and are
                        ' dropped below.
                        If dt_till >= Now.Date Then
                            diff = DateDiff(DateInterval.Day, dt_from, dt_till)
                            ' Nights run from DateFrom up to the day before DateTo. For example,
                            ' DateFrom D-1 and DateTo D+2 give diff 3, so the nights are D-1, D
                            ' and D+1, with offsets -1, 0 and 1. Offset -1 is skipped, and columns
                            ' 1 and 2 get 1.
                            For x = 0 To diff - 1
                                Dim thisdate As Date : Dim diffc As Integer
                                thisdate = DateAdd(DateInterval.Day, x, dt_from)
                                diffc = DateDiff(DateInterval.Day, Now.Date, thisdate)
                                ' No upper bound is checked here, so nights past the capped end
                                ' date still get a cell to the right of the last heading.
                                If diffc >= 0 Then sheet.Cells(Line, diffc + 1).Value = 1
                            Next
                        End If
                    End If
                Next rint

                Line += 1
            Next rwV

            inUpdate = False
            SSf.SS1.EndUpdate()
            Me.Cursor = Cursors.Default
            General.HidePleaseWait()
        Catch ex As Exception
            If inUpdate Then SSf.SS1.EndUpdate()
            Me.Cursor = Cursors.Default
            General.HidePleaseWait()
            MsgBoxDX("Error: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region "Booking Handling"

    Private Sub sc1_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles sc1.PopupMenuShowing
        ' Only the menu with this ID is changed: six built-in items are removed, and custom items
        ' are added after them.
        If e.Menu.Id = CType(20, SchedulerMenuItemId) Then
            e.Menu.RemoveMenuItem(CType(0, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(3, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(18, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(2, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(36, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(17, SchedulerMenuItemId))
            ' Supplier properties do not get the Bookings Manager entry, which matches the early
            ' exit in ShowInBookingsManager.
            If Not sc1.SelectedResource.CustomFields("SupplierProperty") Then
                e.Menu.Items.Add(New DevExpress.XtraScheduler.SchedulerMenuItem("Show in Bookings Manager", AddressOf ShowInBookingsManagerEventHandler, My.Resources.Resources.Search16px))
            End If
            e.Menu.Items.Add(New DevExpress.XtraScheduler.SchedulerMenuItem("Total Booking Summary", AddressOf ShowTotalBookingSummaryEventHandler, My.Resources.Resources.navTotalBookingSummary))

            Dim CmItm As DevExpress.XtraScheduler.SchedulerMenuItem
            Dim AOACategoryID As Integer = sc1.SelectedAppointments(0).CustomFields("AOACategory")
            Dim AOACategoryDetails As AOACategory = GetAOACategory(AOACategoryID)

            Dim ResourceAOACategoryID As Integer = SS1.Resources.GetResourceById(sc1.SelectedAppointments(0).ResourceId).CustomFields("AOACategory")
            Dim ResourceAOACategoryDetails As AOACategory = GetAOACategory(ResourceAOACategoryID)

            CmItm = New DevExpress.XtraScheduler.SchedulerMenuItem("Move reservation", AddressOf MoveBooking, My.Resources.Resources.navPropertyDetalsIcon16)
            ' BeginGroup starts a new group in the menu at the move item.
            CmItm.BeginGroup = True
            e.Menu.Items.Add(CmItm)

        End If
    End Sub

    ''' <summary>
    ''' Opens one of two move dialogs, chosen by eUser.AOAEnabed, for the first selected
    ''' appointment. On OK with a positive destination ID, it reassigns the appointment to that
    ''' resource by setting ResourceId.
    ''' </summary>
    Public Sub MoveBooking(ByVal sender As Object, ByVal e As System.EventArgs)

        General.ShowPleaseWait("Loading ...")
        Me.Cursor = Cursors.WaitCursor

        If eUser.AOAEnabed Then
            Dim frmMAOAB As New frmMoveAOABooking
            frmMAOAB.Owner = ParentForm
            frmMAOAB.SourcePropertyID = sc1.SelectedResource.Id
            frmMAOAB.SourceBookingID = sc1.SelectedAppointments(0).GetValue(SS1, "ID")
            ' The wait indicator and cursor are reset before ShowDialog because the modal dialog
            ' blocks until closed.
            General.HidePleaseWait()
            Me.Cursor = Cursors.Default
            If frmMAOAB.ShowDialog = Windows.Forms.DialogResult.OK Then
                If frmMAOAB.DestinationPropertyID > 0 Then sc1.SelectedAppointments(0).ResourceId = frmMAOAB.DestinationPropertyID
            End If
            frmMAOAB.Dispose()
        Else
            Dim frmMB As New frmMoveBooking
            frmMB.Owner = ParentForm
            frmMB.OldPropertyID = sc1.SelectedResource.Id
            frmMB.BookingID = sc1.SelectedAppointments(0).GetValue(SS1, "ID")
            General.HidePleaseWait()
            Me.Cursor = Cursors.Default
            If frmMB.ShowDialog = Windows.Forms.DialogResult.OK AndAlso frmMB.NewPID > 0 Then sc1.SelectedAppointments(0).ResourceId = frmMB.NewPID
            frmMB.Dispose()
        End If
    End Sub

    Public Sub ShowTotalBookingSummaryEventHandler(ByVal sender As Object, ByVal e As EventArgs)
        ShowTotalBookingSummary()
    End Sub
    ''' <summary>
    ''' Opens the summary only for a positive booking ID read from the first selected appointment.
    ''' The dialog is modal and is disposed after it closes.
    ''' </summary>
    Public Sub ShowTotalBookingSummary()
        Dim BookID As Integer = sc1.SelectedAppointments(0).GetValue(SS1, "ID")
        If BookID > 0 Then
            Dim frmT As New frmTotalBookingSummary
            frmT.Owner = ParentForm
            frmT.BookingID = BookID
            frmT.ShowDialog()
            frmT.Dispose()
        End If
    End Sub

    Public Sub ShowInBookingsManagerEventHandler(ByVal sender As Object, ByVal e As EventArgs)
        ShowInBookingsManager()
    End Sub

    Public Sub ShowInBookingsManager()
        ' prevent crash on appointments belonging to other MCs
        If ViewingOtherMCBookings Then Exit Sub

        If sc1.SelectedResource.CustomFields("SupplierProperty") Then Exit Sub
        Dim PropertyID As Integer = sc1.SelectedResource.Id
        ' Navigates only when exactly one appointment is selected and access control is either off
        ' or grants BM_TMA.
        If sc1.SelectedAppointments.Count = 1 AndAlso Not (eUser.AccessControl.EnableAccessControl And Not eUser.AccessControl.BM_TMA) Then GotoBooking(PropertyID, sc1.SelectedAppointments(0).GetValue(SS1, "ID"))
    End Sub

#End Region

#Region "AOA"

    ''' <summary>
    ''' While an appointment is dragged with AOA enabled, shows the category change from the
    ''' appointment's category to the hovered resource's category in lblAOAInfo. The text and color
    ''' depend on the two ranks.
    ''' </summary>
    Private Sub sc1_DragOver(sender As Object, e As DragEventArgs) Handles sc1.DragOver

        If eUser.AOAEnabed Then

            Dim hit As DevExpress.XtraScheduler.Drawing.SchedulerHitInfo
            Dim tmppoint As Point = sc1.PointToClient(Control.MousePosition)
            ' The hit test uses the current mouse position converted to the scheduler's client
            ' coordinates, not the event's own coordinates.
            hit = sc1.ActiveView.ViewInfo.CalcHitInfo(tmppoint, True)
            Dim hitObj As Resource = hit.ViewInfo.Resource

            ' Any failure in the lookups below is caught and ignored, which leaves the label as it
            ' was.
            Try
                Dim SrcResourceID As Integer = sc1.SelectedAppointments(0).ResourceId
                Dim SourceResourceCatObj As Object = SS1.Resources.GetResourceById(SrcResourceID).CustomFields("AOACategory")
                Dim SrcCategory As AOACategory = GetAOACategory(SourceResourceCatObj)
                Dim AppointmentID As Integer = sc1.SelectedAppointments(0).GetValue(SS1, "ID")

                Dim AppointmentCatID As Integer = sc1.SelectedAppointments(0).CustomFields("AOACategory")
                Dim AppCategory As AOACategory = GetAOACategory(AppointmentCatID)
                Dim HoverResourceId As Integer = hitObj.Id
                Dim HoverResourceCatObj As Object = SS1.Resources.GetResourceById(HoverResourceId).CustomFields("AOACategory")
                Dim ResourceCategory As AOACategory = GetAOACategory(HoverResourceCatObj)

                lblAOAInfo.Visible = True

                Dim sinfo As String = AppCategory.Description & " -> " & ResourceCategory.Description & " "
                ' A lower appointment rank than the resource rank counts as an upgrade. For
                ' example, rank 2 dropped on rank 3 shows "(upgrade)" in green. Equal ranks show
                ' no suffix in black, and a higher rank shows "(downgrade)" in red.
                Select Case AppCategory.Rank
                    Case Is < ResourceCategory.Rank
                        sinfo &= "(upgrade)"
                        lblAOAInfo.ForeColor = Color.Green
                    Case ResourceCategory.Rank
                        lblAOAInfo.ForeColor = Color.Black
                    Case Is > ResourceCategory.Rank
                        sinfo &= "(downgrade)"
                        lblAOAInfo.ForeColor = Color.Red
                End Select
                lblAOAInfo.Text = sinfo

            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Scans the AOACategories table for the first row whose ID equals CategoryID and copies its
    ''' ID, Description and Rank. When the table is missing or no row matches, it returns a new
    ''' AOACategory with whatever defaults that type has.
    ''' </summary>
    Public Function GetAOACategory(ByVal CategoryID As Integer) As AOACategory
        Dim AOACat As New AOACategory
        Dim row As Object
        If DSScheduledBookings.Tables("AOACategories") IsNot Nothing Then ' this code wasnt backward compatible for people with no category table

            For Each row In DSScheduledBookings.Tables("AOACategories").Rows
                If row("ID") = CategoryID Then
                    AOACat.ID = CategoryID
                    AOACat.Description = row("Description")
                    AOACat.Rank = row("Rank")
                    Exit For
                End If
            Next row

        End If
        Return AOACat

    End Function

    ''' <summary>
    ''' Clears and hides the AOA label that sc1_DragOver shows.
    ''' </summary>
    Private Sub sc1_DragLeave(sender As Object, e As EventArgs) Handles sc1.DragLeave
        lblAOAInfo.Text = ""
        lblAOAInfo.Visible = False
    End Sub

    Private Sub sc1_MouseDown(sender As Object, e As MouseEventArgs) Handles sc1.MouseDown
    End Sub

#End Region

#Region "Quoting"
    ''' <summary>
    ''' On a left-button release over empty schedule cells, fills the popup quote panel with the
    ''' selected nights and property and runs a quote.
    ''' </summary>
    Private Sub sc1_MouseUp(sender As Object, e As MouseEventArgs) Handles sc1.MouseUp

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If Not eUser.RentalExchangeEnabled Then Exit Sub

        If eUser.AOAEnabed Then
            ' With AOA enabled, any resource filter is cleared on every left-button release, even
            ' when the method exits early below.
            SS1.Resources.Filter = ""
        End If

        ' prevent error on appointments from other MCs
        If ViewingOtherMCBookings Then Exit Sub

        ' A selected appointment stops the quote unless the quote popup is already visible, in
        ' which case the quote is run again for the new selection.
        If sc1.SelectedAppointments.Count > 0 And Not (frmPopupQuote IsNot Nothing AndAlso frmPopupQuote.Visible) Then Exit Sub
        If sc1.SelectedResource.CustomFields("SupplierProperty") Then Exit Sub

        ' Set the Data for the Quote and Pop it up
        Dim ArriveDate As Date
        Dim DepartDate As Date
        ArriveDate = sc1.SelectedInterval.Start.Date
        ' The selection end is exclusive, so the depart date is one day before it. For example, a
        ' Start of Jan 10 and an End of Jan 14 give depart Jan 13. A one-day selection gives a
        ' depart date equal to the arrive date and exits.
        DepartDate = DateAdd(DateInterval.Day, -1, sc1.SelectedInterval.End).Date
        If DepartDate <= ArriveDate Then Exit Sub

        If frmPopupQuote Is Nothing OrElse frmPopupQuote.Visible = False Then
            frmPopupQuote.Owner = ParentForm
            frmPopupQuote.Show()
            frmPopupQuote.TopMost = False

        End If
        Dim _PID As Integer
        _PID = sc1.SelectedResource.Id
        frmPopupQuote.QuotePanel1.dtArrive.EditValue = ArriveDate.Date
        frmPopupQuote.QuotePanel1.dtDepart.EditValue = DepartDate.Date
        frmPopupQuote.QuotePanel1.radQuoteProperties.EditValue = 1
        frmPopupQuote.QuotePanel1.gleSelectedProperty.EditValue = _PID
        ' Pending window messages are processed after the editors are set and again after Quote
        ' runs.
        Application.DoEvents()

        frmPopupQuote.QuotePanel1.Quote()
        Application.DoEvents()


    End Sub

#End Region

#Region "Booking Filters"

    ''' <summary>
    ''' The resources-per-page value is saved to user settings before it is applied to the active
    ''' view. The schedule filter is then applied again and the scheduler redrawn.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        My.Settings.ResourcesPerPage = TrackerRescourcesPerPage.Value
        My.Settings.Save()
        sc1.ActiveView.ResourcesPerPage = TrackerRescourcesPerPage.Value
        FilterScheduleControl()
        RefreshScheduler()
    End Sub

#End Region

#Region "Cut box"

    Private Sub btnShowUnallocatedAOAProperties_Click(sender As System.Object, e As System.EventArgs) Handles btnShowUnallocatedAOAProperties.Click
        ShowUnallocatedAOAProperties()
    End Sub

    Public Sub SaveWindowLayout()
        Try
            DockManager1.SaveLayoutToXml(BookingSchedulerWindowLayout)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' With Reset set, the default layout file in ApplicationDataFolder is loaded instead of the
    ''' saved one. A missing file leaves the layout unchanged, and exceptions are discarded.
    ''' </summary>
    Public Sub LoadWindowLayout(ByVal Reset As Boolean)
        Try
            Dim filenameToLoad As String = BookingSchedulerWindowLayout
            If Reset Then filenameToLoad = ApplicationDataFolder & "DefaultBookingSchedulerWindowLayout.xml"
            If System.IO.File.Exists(filenameToLoad) Then DockManager1.RestoreLayoutFromXml(filenameToLoad)
        Catch ex As Exception
        End Try

    End Sub

    Public Sub ShowUnallocatedAOAProperties()
        ' Only when the panel is not already visible: the cut box data is refreshed before
        ' FilterBookings runs on it, and then the panel is shown.
        If DockPanelUnallocatedAOABookings.Visibility <> DevExpress.XtraBars.Docking.DockVisibility.Visible Then
            Me.Cursor = Cursors.WaitCursor
            RefreshCutBox()
            dsProperties = DS
            FilterBookings()
            DockPanelUnallocatedAOABookings.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Public Sub RefreshCutBox()
        ' The cut box binds to a copy of the bookings table, so changes to its rows do not reach
        ' the scheduled-bookings table.
        BSBookings.DataSource = DSScheduledBookings.Tables(0).Copy
        gleProperty.DataSource = DS.Tables(0)
    End Sub

    Public Sub RefreshScheduler()
        sc1.Refresh()
    End Sub

    Public Property FilterPropertyDatesAvailable() As DevExpress.XtraScheduler.TimeInterval
        Get
            Return _FilterPropertyDatesAvailable
        End Get
        Set(ByVal value As DevExpress.XtraScheduler.TimeInterval)
            _FilterPropertyDatesAvailable = value
        End Set
    End Property

    Public Property FilterPropertiesByDate() As Boolean
        Get
            Return _FilterPropertiesByDate
        End Get
        Set(ByVal value As Boolean)
            _FilterPropertiesByDate = value
            ' Setting this property refreshes the scheduler so that SS1_FilterResource runs again
            ' with the new value.
            RefreshScheduler()
        End Set
    End Property

#End Region

#Region "Filters"
    Private Sub SS1_FilterResource(sender As Object, e As PersistentObjectCancelEventArgs) Handles SS1.FilterResource
        ' filter resource if booked on scheduler
        If FilterPropertiesByDate AndAlso FilterPropertyDatesAvailable.Start <> Nothing AndAlso FilterPropertyDatesAvailable.End <> Nothing Then
            Dim apts As List(Of Appointment)
            Dim storage As SchedulerStorage = CType(sender, SchedulerStorage)
            Dim res As Resource = CType(e.Object, Resource)
            ' Any appointment overlapping the interval on this resource excludes it by setting
            ' e.Cancel, so only properties free for the whole interval remain.
            apts = sc1.Storage.GetAppointments(FilterPropertyDatesAvailable.Start, FilterPropertyDatesAvailable.End).Where(Function(apt) apt.ResourceId = res.Id).ToList
            If apts.Count > 0 Then e.Cancel = True

        End If
    End Sub

#End Region

    ''' <summary>
    ''' Forwards the Cut button click to Cut.
    ''' </summary>
    Private Sub btnCut_Click(sender As System.Object, e As System.EventArgs) Handles btnCut.Click
        Cut()
    End Sub


End Class
