' Printing and scheduling behaviour for the dashboard user control. One print button prints
' whichever grid's tab is selected, under a dated caption. An owner-grouping checkbox swaps the
' overdrawn-accounts grid between raw rows and per-owner totals. Tab changes adjust which tools
' are visible and then call GetDashBoard. LoadSchedule fetches bookings and properties for the
' chosen number of days ahead and binds them to sc1 as a timeline grouped by resource, and sc1's
' drawing events then colour appointments by type, hatch today's cells and add a pool icon.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing

Partial Public Class panelDashBoard
    Inherits System.Windows.Forms.UserControl

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The wait cursor is set before any tab check and restored only after all of them, so it
        ' covers the whole print call.
        Me.Cursor = Cursors.WaitCursor

        ' Only one page can be selected, so at most one branch runs; if none matches, nothing
        ' prints but the status still reads Dashboard Printed.
        If tabDashboard.SelectedTabPage Is tbCardPayments Then
            ' BeginUpdate and EndUpdate bracket the caption toggle, so the caption appears only
            ' for the printout and is switched off again before the view repaints on screen.
            GridViewCreditCards.BeginUpdate()
            GridViewCreditCards.OptionsView.ShowViewCaption = True
            ' VB converts a midnight Date to text without a time part, so the caption ends with
            ' the short date alone.
            GridViewCreditCards.ViewCaption = "Credit Card Payments - Print date: " & Date.Today
            GridCreditCards.Print()
            GridViewCreditCards.OptionsView.ShowViewCaption = False
            GridViewCreditCards.EndUpdate()
        End If

        If tabDashboard.SelectedTabPage Is tbArrivals Then
            GridViewArrivingGuests.BeginUpdate()
            GridViewArrivingGuests.OptionsView.ShowViewCaption = True
            GridViewArrivingGuests.ViewCaption = "Upcoming Guest Arrivals - Print date: " & Date.Today
            GridArrivingGuests.Print()
            GridViewArrivingGuests.OptionsView.ShowViewCaption = False
            GridViewArrivingGuests.EndUpdate()
        End If

        If tabDashboard.SelectedTabPage Is tbDepartures Then
            GridViewDepartingGuests.BeginUpdate()
            GridViewDepartingGuests.OptionsView.ShowViewCaption = True
            GridViewDepartingGuests.ViewCaption = "Upcoming Guest Departures - Print date: " & Date.Today
            GridDepartingGuests.Print()
            GridViewDepartingGuests.OptionsView.ShowViewCaption = False
            GridViewDepartingGuests.EndUpdate()
        End If

        If tabDashboard.SelectedTabPage Is tbOverdueWorkOrders Then
            GridViewWorksOrders.BeginUpdate()
            GridViewWorksOrders.OptionsView.ShowViewCaption = True
            GridViewWorksOrders.ViewCaption = "Due / Overdue Works Orders - Print date: " & Date.Today
            GridWorksOrders.Print()
            GridViewWorksOrders.OptionsView.ShowViewCaption = False
            GridViewWorksOrders.EndUpdate()
        End If

        If tabDashboard.SelectedTabPage Is tbUpcomingCleans Then
            GridViewCleansToday.BeginUpdate()
            GridViewCleansToday.OptionsView.ShowViewCaption = True
            GridViewCleansToday.ViewCaption = "Upcoming Cleans - Print date: " & Date.Today
            GridCleansToday.Print()
            GridViewCleansToday.OptionsView.ShowViewCaption = False
            GridViewCleansToday.EndUpdate()
        End If

        Me.Cursor = Cursors.Default
        General.Status("Dashboard Printed")
    End Sub

    Private Sub GridViewAgentBookings_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Position is -1 when the binding source is empty, so a double-click with no current row
        ' does nothing.
        If (BSAgentBookings.Position >= 0) Then
            frmCylavio.ShowBookingAgents()
            ' Runs after ShowBookingAgents and passes the ID column of the row the binding source
            ' is positioned on.
            General.pnlBookingAgents.GotoAgentBooking(BSAgentBookings.Current("ID"))
        End If
    End Sub

    Private Sub PB1_CreateDetailArea1(sender As Object, e As CreateAreaEventArgs) Handles PB1.CreateDetailArea
        ' Inserts a break at offset 0 of each detail area PB1 creates, so every detail area starts
        ' on a new page.
        PrintingSystem1.InsertPageBreak(0.0F)
    End Sub

    Private Sub ckGroupOAByOwner_CheckedChanged(sender As Object, e As EventArgs) Handles ckGroupOAByOwner.CheckedChanged
        If ckGroupOAByOwner.Checked Then
            ' Keyed by UserID so rows of the same owner merge; the first row seen for a user
            ' supplies the owner name.
            Dim OwnerAccountsByOwner As New Dictionary(Of Integer, Owner)

            ' I need to group the rows by the Owner.  Try and avoid doing the grouping as I just want to make the grid read only
            ' Better to handle this groupping outside the grid
            Dim OAResult As DataTable
            Dim Row As Object
            Dim UserID As Integer
            Dim OwnerName As String
            Dim TodaysBalance As Decimal
            For Each Row In dsDashBoard.Tables("OwnerAccountBalances").Rows
                UserID = Row("UserID")
                OwnerName = Row("OwnerName").ToString
                ' UserID and TodaysBalance must be non-null, because these implicit conversions
                ' throw on DBNull.
                TodaysBalance = Row("TodaysBalance")

                ' Example: rows (user 7, -50) and (user 7, -30) give one entry for user 7 with
                ' TodaysBalance -80.
                If OwnerAccountsByOwner.ContainsKey(UserID) Then
                    OwnerAccountsByOwner(UserID).TodaysBalance += TodaysBalance
                Else
                    OwnerAccountsByOwner.Add(UserID, New Owner(OwnerName, TodaysBalance))
                End If
            Next

            ' A separate two-column table holds the totals, so the original OwnerAccountBalances
            ' table stays intact for switching back.
            OAResult = New DataTable
            OAResult.Columns.Add(New DataColumn("OwnerName", GetType(String)))
            OAResult.Columns.Add(New DataColumn("TodaysBalance", GetType(Decimal)))

            ' Dictionary enumeration order is not specified, so the row order in the grouped table
            ' should not be relied on.
            For Each kvp As KeyValuePair(Of Integer, Owner) In OwnerAccountsByOwner
                Dim newrow As DataRow = OAResult.NewRow()
                newrow("OwnerName") = kvp.Value.Owner
                newrow("TodaysBalance") = kvp.Value.TodaysBalance
                OAResult.Rows.Add(newrow)
            Next

            ' The data source and the main view are swapped together; the Else branch reverses
            ' both and rebinds the original table.
            BSOwnerAccountBalances.DataSource = OAResult
            GridOverdrawnAccounts.MainView = GridViewOverdrawnOwnerAccountsByOwner
        Else
            ' Go back to the standard view
            GridOverdrawnAccounts.MainView = GridViewOverdrawnAccounts
            BSOwnerAccountBalances.DataSource = dsDashBoard.Tables("OwnerAccountBalances")
        End If
    End Sub

    ''' <summary>
    ''' Mutable per-owner accumulator: TodaysBalance is added to in place during the scan, and Owner
    ''' holds the name written to the OwnerName column.
    ''' </summary>
    Public Class Owner
        Public Property Owner As String
        Public Property TodaysBalance As Decimal
        Public Sub New(OwnerName As String, Balance As Decimal)
            Owner = OwnerName
            TodaysBalance = Balance
        End Sub
    End Class


    Private Sub tabDashboard_SelectedPageChanging(sender As Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tbTiles.SelectedPageChanging
        ' Raised before the new page shows; voicemails are fetched synchronously under a wait
        ' cursor each time this page is entered.
        If e.Page Is tbVoicemail Then
            Me.Cursor = Cursors.WaitCursor
            Voicemail1.GetVoicemails()
            Me.Cursor = Cursors.Default
        End If

        ' Each time either web page is entered, its browser is navigated again, so the content
        ' reloads.
        If e.Page Is tbMarketPlace Then
            wbMarketPlace.Navigate("http://www.rentalsuite.example/web/Marketplace/index.aspx")
        End If
        If e.Page Is tbScheduleTraining Then
            wbTraining.Navigate("http://www.rentalsuite.example/web/DocumentationAndVideos/index.aspx")
        End If
    End Sub

    Private Sub tabDashboard_HotTrackedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabDashboard.HotTrackedPageChanged
    End Sub
    Private Sub tabDashboard_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabDashboard.SelectedPageChanged
        ' The tool panel is hidden only on the map page. The print button is also hidden on the
        ' overdrawn-accounts and timeline pages, which btnPrint_Click has no branch for.
        pnlTools.Visible = Not (e.Page Is tbMap)
        btnPrint.Visible = (Not (e.Page Is tbMap) And Not (e.Page Is tbOverdrawnOwnerAccounts) And Not (e.Page Is tbTimeline))
        ckGroupOAByOwner.Visible = (e.Page Is tbOverdrawnOwnerAccounts)

        ' GetDashBoard runs on every page change, after visibility has been set.
        GetDashBoard()
    End Sub

    Public Sub LoadSchedule()
        Dim DataDays As Integer
        Dim ds As DataSet

        Me.Cursor = Cursors.WaitCursor
        General.Status("Loading ...")
        General.ShowPleaseWait("Loading ...")

        ' sc1 is configured before loading: navigation buttons and the resource navigator are
        ' hidden, and the timeline view is grouped by resource.
        sc1.ActiveView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never
        sc1.ResourceNavigator.Visibility = ResourceNavigatorVisibility.Never
        sc1.GroupType = SchedulerGroupType.Resource
        sc1.ActiveViewType = SchedulerViewType.Timeline

        sc1.OptionsView.ResourceHeaders.RotateCaption = False

        ' CInt throws if cmbDaysAhead holds no convertible value, so a days-ahead choice must
        ' already be set.
        DataDays = CInt(cmbDaysAhead.EditValue)

        ' The returned set must contain the Bookings and Properties tables bound below.
        ds = General.VS.GetDashboardSchedule(General.Username, General.Password, General.UserID, DataDays)
        General.Status("")

        ' Rebinding inside BeginUpdate and EndUpdate lets sc1 refresh once, after the bookings,
        ' resources and start have all changed.
        sc1.BeginUpdate()
        BSAllBookings.DataSource = ds.Tables("Bookings")
        BSResources.DataSource = ds.Tables("Properties")
        ' Sorting by MCPropertyName orders the timeline's resource rows by property name.
        BSResources.Sort = "MCPropertyName"

        ' The view starts three days before now, so recent bookings stay visible; a load at 14:00
        ' starts at 14:00 three days earlier.
        sc1.Start = DateTime.Now.AddDays(-3)
        sc1.EndUpdate()
        Me.Cursor = Cursors.Default

        General.HidePleaseWait()
    End Sub


    Private Sub sc1_AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs) Handles sc1.AppointmentViewInfoCustomizing
        Try
            ' Any exception during the field lookup or conversion is caught, and the appointment
            ' keeps its default appearance.
            Dim OwnerBooking As Boolean = e.ViewInfo.Appointment.GetValue(SS1, "OwnerBooking")
            Dim BookingType As Integer = e.ViewInfo.Appointment.GetValue(SS1, "AppointmentType")

            'Color Coding
            Select Case BookingType
                Case 1 '"Guest Booking"
                    e.ViewInfo.Appearance.BackColor = Color.Orange
                Case 2 '"Agent Booking"
                    e.ViewInfo.Appearance.BackColor = Color.LightGreen
                Case 3 ' "Reserved"
                    e.ViewInfo.Appearance.BackColor = Color.LightYellow
            End Select

        Catch ex As Exception
        End Try
    End Sub

    Private Sub sc1_CustomDrawTimeCell(sender As Object, e As CustomDrawObjectEventArgs) Handles sc1.CustomDrawTimeCell
        Dim area As DevExpress.XtraScheduler.Drawing.TimeCell = TryCast(e.ObjectInfo, DevExpress.XtraScheduler.Drawing.TimeCell)
        Dim thisDate As DateTime = area.Interval.Start
        ' Only cells whose interval starts on today's date are hatched blue over transparent.
        ' Handled suppresses default drawing for those cells alone; other cells draw normally.
        If thisDate.Date = DateTime.Now.Date Then
            Using hatch As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Blue, Color.Transparent)
                e.Cache.Graphics.FillRectangle(hatch, e.Bounds)
            End Using
            e.Handled = True
        End If
    End Sub


    Private Sub sc1_InitAppointmentImages(sender As Object, e As AppointmentImagesEventArgs) Handles sc1.InitAppointmentImages
        ' The DBNull check comes before the Boolean conversion, so a null PoolHeat never reaches
        ' it; null and false both add no image.
        If (CBool(Not IsDBNull(e.Appointment.GetValue(SS1, "PoolHeat")))) Then
            Dim PoolHeat As Boolean = e.Appointment.GetValue(SS1, "PoolHeat")
            If (PoolHeat) Then
                Dim imageInfo As New AppointmentImageInfo()
                imageInfo.Image = My.Resources.navPool16
                e.ImageInfoList.Add(imageInfo)
            End If
        End If
    End Sub

    Private Sub tabDashboard_Click(sender As Object, e As EventArgs) Handles tabDashboard.Click

    End Sub
End Class
