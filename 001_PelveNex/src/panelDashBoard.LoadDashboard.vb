' Builds the dashboard user control: it picks an announcements page by product edition, enables
' tabs by the user's permissions, and fills each tab's grid from a web-service call. The
' constructor runs the loading steps once. GetDashBoard fetches only the data for the selected tab
' and is rerun whenever the days-ahead choice changes. Double-clicking a grid row opens the
' matching record on another screen through frmCylavio, after checking the same permission that
' enables that tab. The BindingSources sit between the fetched DataSet and the grids and supply
' the current row for those double-click handlers.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout

Partial Public Class panelDashBoard
    Inherits System.Windows.Forms.UserControl

#Region "Loading Routines"

    ''' <summary>
    ''' The order matters: the designer controls must exist before the announcements browser, the
    ''' map and the tab pages are touched, and the tabs are enabled last so they reflect the current
    ''' user's rights.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ShowPleaseWait("Loading Dashboard Module ...")
        tbTiles.Dock = DockStyle.Fill
        tbTiles.Dock = DockStyle.Fill
        LoadAnnouncements()
        PropertyMap1.LoadMap()
        ShowHideTabPages()

    End Sub

    ''' <summary>
    ''' Only the FullMC and SelfManaged editions navigate the browser; any other edition leaves it
    ''' on whatever it already shows.
    ''' </summary>
    Sub LoadAnnouncements()
        Select Case eUser.VersionDetails.CylavioVersion
            Case CylavioS.enumCylavioVersion.FullMC
                WebDashbord.Navigate("http://www.dashboard.example/web/Dashboard/Enterprise/indexEnterprise.aspx")
            Case CylavioS.enumCylavioVersion.SelfManaged
                WebDashbord.Navigate("http://www.dashboard.example/web/Dashboard/iManager/indexIManager.aspx")
        End Select
    End Sub

    ''' <summary>
    ''' Each tab's PageEnabled flag mirrors one permission, and Arrivals and Departures share the
    ''' BM_TMA flag, so they are always enabled or disabled together.
    ''' </summary>
    Sub ShowHideTabPages()
        'set up what tabpages can be seen
        If eUser.AccessControl.MC_CreditCardProcessing Then tbCardPayments.PageEnabled = True Else tbCardPayments.PageEnabled = False
        If eUser.AccessControl.BM_TMA Then
            tbArrivals.PageEnabled = True
            tbDepartures.PageEnabled = True
        Else
            tbArrivals.PageEnabled = False
            tbDepartures.PageEnabled = False
        End If

        If eUser.AccessControl.MC_CleaningSchedule Then tbUpcomingCleans.PageEnabled = True Else tbUpcomingCleans.PageEnabled = False
        If eUser.AccessControl.MC_WorksOrders Then tbOverdueWorkOrders.PageEnabled = True Else tbOverdueWorkOrders.PageEnabled = False
        If eUser.AccessControl.MC_OwnerAccount Then tbOverdrawnOwnerAccounts.PageEnabled = True Else tbOverdrawnOwnerAccounts.PageEnabled = False
    End Sub

    ''' <summary>
    ''' Maps the saved startup setting to a tab: values 2 to 8 select a tab, while 0, 1 and any
    ''' other value leave the current selection alone. For example, a setting of 5 opens Arrivals.
    ''' </summary>
    Sub GotoDashBoardPage()

        Select Case My.Settings.StartupDashboardScreen
            Case 0
                'whole dashboard
            Case 1
                'announcements
            Case 2
                tabDashboard.SelectedTabPage = tbOverdrawnOwnerAccounts
            Case 3
                tabDashboard.SelectedTabPage = tbOverdueWorkOrders
            Case 4
                tabDashboard.SelectedTabPage = tbUpcomingCleans
            Case 5
                tabDashboard.SelectedTabPage = tbArrivals
            Case 6
                tabDashboard.SelectedTabPage = tbDepartures
            Case 7
                tabDashboard.SelectedTabPage = tbCardPayments
            Case 8
                tabDashboard.SelectedTabPage = tbTimeline
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' The timeline tab is handled by LoadSchedule and returns before the wait cursor or message
    ''' are shown. Every other tab triggers one web-service call for that tab alone.
    ''' </summary>
    Sub GetDashBoard()
        If tabDashboard.SelectedTabPage Is tbTimeline Then
            LoadSchedule()
            Exit Sub
        End If
        Try
        Me.Cursor = Cursors.WaitCursor
        ShowPleaseWait("Loading Dashboard Data ...")
        Dim ePage As New CylavioWS.eDashBoardPage
        ' Assigning Nothing to an enum gives its zero value, so a tab that matches none of the
        ' tests below sends that default page value.
        ePage = Nothing
        If tabDashboard.SelectedTabPage Is tbArrivals Then ePage = CylavioWS.eDashBoardPage.Arrivals
        If tabDashboard.SelectedTabPage Is tbDepartures Then ePage = CylavioWS.eDashBoardPage.Departures
        If tabDashboard.SelectedTabPage Is tbCardPayments Then ePage = CylavioWS.eDashBoardPage.CCPayments
        If tabDashboard.SelectedTabPage Is tbUpcomingCleans Then ePage = CylavioWS.eDashBoardPage.Cleans
        If tabDashboard.SelectedTabPage Is tbOverdrawnOwnerAccounts Then ePage = CylavioWS.eDashBoardPage.OwnerAccounts
        If tabDashboard.SelectedTabPage Is tbOverdueWorkOrders Then ePage = CylavioWS.eDashBoardPage.WorkOrders

        ' Val reads leading digits and yields 0 when there are none, so an edit value of "14 days"
        ' asks for 14 days ahead and "abc" asks for 0.
        dsDashBoard = VS.GetDashboard(Username, Password, UserID, CInt(Val(cmbDaysAhead.EditValue)), ePage)
        ' Only the selected tab's BindingSource gets a new table. The other tabs keep the data
        ' from their last fetch until they are selected and loaded again.
        If tabDashboard.SelectedTabPage Is tbArrivals Then BSArrivingBookings.DataSource = dsDashBoard.Tables("ArrivingBookings")
        If tabDashboard.SelectedTabPage Is tbDepartures Then BSDepartingBookings.DataSource = dsDashBoard.Tables("DepartingBookings")
        If tabDashboard.SelectedTabPage Is tbCardPayments Then BSCreditCardPayments.DataSource = dsDashBoard.Tables("CreditCardPayments")
        If tabDashboard.SelectedTabPage Is tbUpcomingCleans Then BSCleansToday.DataSource = dsDashBoard.Tables("Cleans")
        If tabDashboard.SelectedTabPage Is tbOverdrawnOwnerAccounts Then BSOwnerAccountBalances.DataSource = dsDashBoard.Tables("OwnerAccountBalances")
        If tabDashboard.SelectedTabPage Is tbOverdueWorkOrders Then BSWorksOrders.DataSource = dsDashBoard.Tables("WorksOrders")
        Me.Cursor = Cursors.Default
        GridCreditCards.DataSource = BSCreditCardPayments
        GridDepartingGuests.DataSource = BSDepartingBookings
        GridArrivingGuests.DataSource = BSArrivingBookings
        GridCleansToday.DataSource = BSCleansToday
        GridWorksOrders.DataSource = BSWorksOrders
        GridOverdrawnAccounts.DataSource = BSOwnerAccountBalances
        ' Keeps only strictly negative balances: a row with TodaysBalance -25 is shown, while 0 or
        ' 10 is hidden.
        BSOwnerAccountBalances.Filter = "TodaysBalance<0"
        HidePleaseWait()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            HidePleaseWait()
            XtraMessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Bindingsources and Grids"
    ''' <summary>
    ''' Replaced by each GetDashBoard call, so it only ever holds the tables for the page fetched
    ''' last.
    ''' </summary>
    Dim dsDashBoard As New DataSet
    Public BSCreditCardPayments As New BindingSource
    Public BSDepartingBookings As New BindingSource
    Public BSArrivingBookings As New BindingSource
    Public BSCleansToday As New BindingSource
    Public BSWorksOrders As New BindingSource
    Public BSAgentBookings As New BindingSource
    Public BSOwnerAccountBalances As New BindingSource

    ''' <summary>
    ''' Colours only the Code column from the row's Color and TextColor integers, which
    ''' Color.FromArgb reads as packed ARGB. For example, -16776961 (0xFF0000FF) gives opaque blue.
    ''' If either value fails to convert to Integer, the exception is swallowed and the cell keeps
    ''' its default look.
    ''' </summary>
    Private Sub GridViewDepartingGuests_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewDepartingGuests.CustomDrawCell
        Try
            If e.Column.FieldName = "Code" Then
                Dim iCode As Integer = GridViewDepartingGuests.GetRowCellValue(e.RowHandle, "Color")
                e.Appearance.BackColor = Color.FromArgb(iCode)
                e.Appearance.BackColor2 = Color.White
                iCode = GridViewDepartingGuests.GetRowCellValue(e.RowHandle, "TextColor")
                e.Appearance.ForeColor = Color.FromArgb(iCode)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridViewDepartingGuests_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewDepartingGuests.DoubleClick
        ' An empty list gives Position -1, so a double-click on an empty grid does nothing.
        If BSDepartingBookings.Position >= 0 Then
            Dim BookingID As Integer = BSDepartingBookings.Current("BookingID")
            Dim PropertyID As Integer = BSDepartingBookings.Current("PropertyID")
            GotoBooking(PropertyID, BookingID)
        End If
    End Sub

    Private Sub GridViewArrivingGuests_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewArrivingGuests.CustomDrawCell
        Try
            If e.Column.FieldName = "Code" Then
                Dim iCode As Integer = GridViewArrivingGuests.GetRowCellValue(e.RowHandle, "Color")
                e.Appearance.BackColor = Color.FromArgb(iCode)
                e.Appearance.BackColor2 = Color.White
                iCode = GridViewArrivingGuests.GetRowCellValue(e.RowHandle, "TextColor")
                e.Appearance.ForeColor = Color.FromArgb(iCode)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridViewArrivingGuests_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewArrivingGuests.DoubleClick
        If BSArrivingBookings.Position >= 0 Then
            Dim BookingID As Integer = BSArrivingBookings.Current("BookingID")
            Dim PropertyID As Integer = BSArrivingBookings.Current("PropertyID")
            GotoBooking(PropertyID, BookingID)
        End If
    End Sub

    ''' <summary>
    ''' Permissions only block navigation when access control is switched on; with it off, any user
    ''' reaches the booking. The bookings screen is shown and frmCylavio.PL is given the property id
    ''' before pnlBookings.GotoBooking looks up the booking.
    ''' </summary>
    Sub GotoBooking(ByVal PID As Integer, ByVal BID As Integer)
        If eUser.AccessControl.EnableAccessControl And Not eUser.AccessControl.BM_TMA Then Exit Sub
        frmCylavio.ShowBookings()
        frmCylavio.PL.EditValue = PID
        Me.Cursor = Cursors.WaitCursor
        pnlBookings.GotoBooking(BID)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Unlike GotoBooking, this sets frmCylavio.PL before showing the cleaning schedule, and then
    ''' jumps to the clean by its id.
    ''' </summary>
    Private Sub GridViewCleansToday_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewCleansToday.DoubleClick
        If eUser.AccessControl.EnableAccessControl And Not eUser.AccessControl.MC_CleaningSchedule Then Exit Sub
        If BSCleansToday.Position >= 0 Then
            Dim iCleanID As Integer = BSCleansToday.Current("CleanID")
            Dim PropertyID As Integer = BSCleansToday.Current("PropertyID")
            frmCylavio.PL.EditValue = PropertyID
            frmCylavio.ShowCleaningSchedule()
            pnlCleaningSchedule.GotoClean(iCleanID)
        End If
    End Sub
    ''' <summary>
    ''' Passes the row's BookingID column to GotoWorksOrder as the identifier to open.
    ''' </summary>
    Private Sub GridWorksOrders_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridWorksOrders.DoubleClick
        If eUser.AccessControl.EnableAccessControl And Not eUser.AccessControl.MC_WorksOrders Then Exit Sub
        If BSWorksOrders.Position >= 0 Then
            Dim BookingID As Integer = BSWorksOrders.Current("BookingID")
            Dim PropertyID As Integer = BSWorksOrders.Current("PropertyID")
            frmCylavio.ShowWorksOrders(False)
            pnlMCWorksOrder.GotoWorksOrder(BookingID)
        End If
    End Sub

    ''' <summary>
    ''' The credit card screen is shown first. The row's ID column is then used to select the
    ''' payment on pnlMCCC.
    ''' </summary>
    Private Sub GridViewCreditCards_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewCreditCards.DoubleClick
        If eUser.AccessControl.EnableAccessControl And Not eUser.AccessControl.MC_CreditCardProcessing Then Exit Sub
        If BSCreditCardPayments.Position >= 0 Then
            frmCylavio.ShowCreditCardScreen()
            Dim CCID As Integer = BSCreditCardPayments.Current("ID")

            pnlMCCC.GotoCCID(CCID)
        End If
    End Sub

    ''' <summary>
    ''' Each change reloads only the currently selected tab with the new number of days.
    ''' </summary>
    Private Sub cmbDaysAhead_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDaysAhead.SelectedIndexChanged
        GetDashBoard()
    End Sub

    ''' <summary>
    ''' Setting Allow to False stops the layout control's right-click customization menu from
    ''' opening.
    ''' </summary>
    Private Sub LayoutControlDashboard_ShowContextMenu(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.LayoutMenuEventArgs)
        e.Allow = False
    End Sub

#End Region

End Class
