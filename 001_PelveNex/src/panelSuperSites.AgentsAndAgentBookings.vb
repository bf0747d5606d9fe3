' Backs the agents and super-site area of panelSuperSites, a DevExpress user control, by loading
' booking agents, pending agent bookings, agent property lists, suppliers, description sets and
' rate sets from the VS service into DataSets and BindingSources that the grids and lookups bind
' to. Data flows in one direction on load: a Get method calls the service, then swaps the result
' table into a binding source. Edits flow back through SaveAgents, which sends only changed rows.
' The constructor sets tab and column visibility from eUser flags before any data is loaded.
' Approve and delete act on the focused pending booking and then reload the list.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Drawing.Printing
Imports DevExpress.XtraSpreadsheet.Import.Xls
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Options
Imports System.Net.Mail
Imports System.Data
Imports System.Data.SqlClient
Imports PelveNex.MyFunctions
Imports DevExpress.XtraSpreadsheet.Model

Partial Public Class panelSuperSites
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Held as a field so SaveAgents can check HasChanges and GetChanges against exactly what
    ''' GetAgents bound; reassigning it elsewhere would lose unsaved edits.
    ''' </summary>
    Dim dsBookingAgents As New DataSet
    Dim dsAgentBookings As New DataSet
    Dim dsAddPropertyList As New DataSet
    Dim dsBookingAgentPropertyList As New DataSet
    Dim dsSupplierPropertyList As New DataSet
    Dim dsBookingsMadeForSuppliers As New DataSet
    Dim dsSupersiteAgents As New DataSet
    ''' <summary>
    ''' Wraps the agent list table and is the lookup source for gleAgent, filled by GetAgentList.
    ''' </summary>
    Dim BSAgents As New BindingSource

    Public Sub New()
        InitializeComponent()
        tabMain.Dock = DockStyle.Fill

        ' The old agent and agent-bookings pages are shown or hidden together, and GetAgents and
        ' GetAgentBookings return early under the same flag, so hidden pages are never loaded.
        If eUser.ShowOldAgentModule = True Then
            Me.tabAgents.PageVisible = True
            Me.tabAgentBookings.PageVisible = True
        Else
            Me.tabAgents.PageVisible = False
            Me.tabAgentBookings.PageVisible = False
        End If


        ' The default report window is the last month up to today. DateAdd clamps to the target
        ' month's last day, so the 31st becomes the 30th when the previous month has only 30 days.
        dteStart.DateTime = DateAdd(DateInterval.Month, -1, Date.Now.Date)
        dteEnd.DateTime = Date.Now.Date

        If eUser.IsCylavioAdmin = True Then
            btnAutoSetupAgentProperties.Visible = True
        End If

        ' For this one UserID the control switches to a reports-only layout. It hides the agent,
        ' supplier and booking-agent pages and the supplier columns, and opens the agent bookings
        ' report tab.
        If UserID = 21289 Then
            tabMain.SelectedTabPage = tbReports
            tbReports.PageVisible = True
            tbSuperSiteBookingAgents.PageVisible = False
            tabAgents.PageVisible = False
            tabAgentBookings.PageVisible = False

            tbSuppliers.PageVisible = False
            tbBookingAgents.PageVisible = False
            colSupplierName.Visible = False
            colSupplierName.OptionsColumn.ShowInCustomizationForm = False
            colSupplier.Visible = False
            colSupplier.OptionsColumn.ShowInCustomizationForm = False
            tabReports.SelectedTabPage = tbAgentViewBookings
        End If

        btnAddSuperSiteAgent.Visible = eUser.IsCylavioAdmin ' should only ever be visible to admin

        ' With rental exchange off, the online-booking flag becomes read-only and both commission
        ' columns are hidden.
        colAllowOnlineBooking.OptionsColumn.AllowEdit = eUser.RentalExchangeEnabled
        colMCCommissionPercent.Visible = eUser.RentalExchangeEnabled
        colAgentCommission.Visible = eUser.RentalExchangeEnabled

    End Sub

    Public Sub GotoAgentBooking(ByVal AgentBookingID As Integer)
        ' Relies on the agent bookings page staying at index 1 in tabMain; reordering the pages
        ' would break this jump.
        tabMain.SelectedTabPageIndex = 1 'agent bookings tab
        ' Find returns the grid row index of the booking with that ID, which becomes the focused
        ' row.
        BSAgentBookings.Position = BSAgentBookings.Find("ID", AgentBookingID)
    End Sub

    Public Sub GetAgents()

        If eUser.ShowOldAgentModule = False Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            Status("Getting booking agents")

            dsBookingAgents = VS.GetBookingAgents(Username, Password, UserID)
            BSBookingAgents.DataSource = dsBookingAgents.Tables(0)


            Cursor = Cursors.Default
            Status("Booking Agents loaded")
            ' An empty result is not an error; it prompts the user to create contacts in the
            ' Booking Agent category first.
            If BSBookingAgents.Count = 0 Then
                MsgBoxDX("You currently have no Booking Agents set up. To add booking agent, go to the 'Contacts' menu and add a contact for each of your booking agents. Ensure the category of contact is set as 'Booking Agent'. You can then configure the booking agents within this screen.", "No Booking Agents", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Status("Error getting booking agents")
            MsgBoxDX("Error getting booking agents:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub GetAgentBookings()
        If eUser.ShowOldAgentModule = False Then Exit Sub

        Try
            Cursor = Cursors.WaitCursor
            Status("Getting agent bokings")

            ' Passes a fixed, very wide date window rather than dteStart/dteEnd, so the date
            ' pickers do not filter the pending list.
            dsAgentBookings = VS.GetQuotesOrPendingAgentBookings(Username, Password, UserID, "1 Jan 2000", "1 Jan 2099", 0, CylavioWS.eGetQuotesType.PendingAgentBookings)
            BSAgentBookings.DataSource = dsAgentBookings.Tables(0)

            Cursor = Cursors.Default
            Status("Agent Bookings Loaded")
        Catch ex As Exception
            Cursor = Cursors.Default
            Status("Error getting agent bookings")
            MsgBoxDX("Error getting agent bookings:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub SaveAgents()
        ' In demo mode nothing is sent, and edits stay pending in the DataSet.
        If DemoMode = True Then Exit Sub

        Try
            If dsBookingAgents.HasChanges = True Then
                Cursor = Cursors.WaitCursor
                Status("Saving Booking Agents")
                ' Only added, modified and deleted rows go to the service. An empty string means
                ' success, and any other text is the error to show.
                Dim sMessage = VS.SaveBookingAgents(Username, Password, UserID, dsBookingAgents.GetChanges)
                If sMessage = "" Then
                    Status("Booking Agents Saved")
                    ' AcceptChanges runs only on success, so after a failed save the rows stay
                    ' marked as changed and the next SaveAgents call resends them.
                    dsBookingAgents.AcceptChanges()
                Else
                    Cursor = Cursors.Default
                    MsgBoxDX("Error saving booking agents: " & sMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error saving booking agents: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Dim view As GridView = CType(sender, GridView)

        ' Only AgentUsername is checked, by a service round trip on each edit. The current row's
        ' ID is passed so the agent's own existing username does not count as a duplicate.
        If view.FocusedColumn.FieldName = "AgentUsername" Then

            Cursor = Cursors.WaitCursor
            Status("Validating username")
            Dim bExists As Boolean
            Dim sUserName As String = e.Value.ToString
            Dim AgentID As Integer = BSBookingAgents.Current("ID")
            bExists = VS.DoesBookingAgentUsernameExist(Username, Password, UserID, sUserName, AgentID)
            If bExists = True Then
                ' Setting Valid to False keeps the editor open with ErrorText until the user
                ' enters a free name.
                e.Valid = False
                e.ErrorText = "This agent user name is already in use"
                Status("Please try another username")
            Else
                Status("")
            End If
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub btnCancelDeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDeny.Click
        btnDenyBooking.HideDropDown()
    End Sub

    Private Sub btnCancelApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelApprove.Click
        btnApproveBooking.HideDropDown()
    End Sub

    Private Sub btnConfirmDeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmDeny.Click
        ' The drop-down is closed before the service call, so the confirmation panel is not left
        ' open while the delete runs.
        btnDenyBooking.HideDropDown()
        DeletePendingAgentBooking()
    End Sub

    Public Sub DeletePendingAgentBooking()
        If DemoMode = True Then Exit Sub

        Try
            ' A Position of -1 means the list is empty or nothing is focused, so there is no
            ' booking to act on.
            If BSAgentBookings.Position >= 0 Then

                ' The three keys are read from the focused row before the call, because the reload
                ' that follows success replaces the binding source's data.
                Dim ReferrerContactID As Integer = BSAgentBookings.Current("ReferrerContactID")
                Dim AgentBookingID As Integer = BSAgentBookings.Current("ID")
                Dim VillaID As Integer = BSAgentBookings.Current("VillaID")
                Cursor = Cursors.WaitCursor
                ' The notify checkbox decides whether the agent is told about the deletion. An
                ' empty returned message means success.
                Dim sMessage = VS.DeletePendingAgentBooking(Username, Password, UserID, AgentBookingID, VillaID, ReferrerContactID, ckNotifyAgentDelete.Checked)
                Cursor = Cursors.Default
                If sMessage = "" Then
                    ' Reloading refetches all pending bookings, so the deleted one drops out of
                    ' the grid.
                    GetAgentBookings()
                    Status("Agent Booking Deleted")
                Else
                    MsgBoxDX("Error deleting agent booking: " & sMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error deleting agent booking: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tabMain_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabMain.SelectedPageChanged
        ' The page is matched by its lowercased control name, so renaming tabAgentBookings would
        ' stop this auto-refresh.
        If e.Page.Name.ToLower = "tabagentbookings" Then
            GetAgentBookings()
        End If
        If e.Page Is tbBookingAgents Then
        End If
    End Sub

    Private Sub btnApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApprove.Click
        If DemoMode = True Then Exit Sub
        btnApproveBooking.HideDropDown()
        Try
            If BSAgentBookings.Position >= 0 Then
                Dim ReferrerContactID As Integer = BSAgentBookings.Current("ReferrerContactID")
                Dim AgentBookingID As Integer = BSAgentBookings.Current("ID")
                Dim VillaID As Integer = BSAgentBookings.Current("VillaID")
                Cursor = Cursors.WaitCursor
                ' Works like DeletePendingAgentBooking, with its own notify checkbox. On success
                ' the message box reports an end-of-stay clean added for the default cleaner.
                Dim sMessage = VS.ApprovePendingAgentBooking(Username, Password, UserID, AgentBookingID, VillaID, ReferrerContactID, ckNotifyAgentApprove.Checked)
                Cursor = Cursors.Default
                If sMessage = "" Then
                    GetAgentBookings()
                    Status("Agent Booking Approved")
                    MsgBoxDX("This booking has been approved and a standard 'end of stay' clean has been added on the departure date for your default cleaner.", "Bookinng approved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MsgBoxDX("Error Approving agent booking: " & sMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The error text is copied to the clipboard so the user can paste the full
                    ' message elsewhere.
                    Clipboard.SetText(sMessage)
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error Approving agent booking: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub GetAgentList()
        Try
            Cursor = Cursors.WaitCursor
            Status("Getting booking agents")

            ' Three lookups are filled in order: agents through BSAgents, suppliers, then
            ' description sets. An exception in any of them skips the rest and shows a single
            ' agent-loading error.
            Dim dsAgents As DataSet = VS.GetBookingAgentList(Username, Password, UserID)
            BSAgents.DataSource = dsAgents.Tables(0)
            gleAgent.Properties.DataSource = BSAgents

            Dim dsSuppliers As DataSet = VS.GetSupplierList(Username, Password, UserID)
            gleSupplier.Properties.DataSource = dsSuppliers.Tables(0)
            Dim dsDescriptionSets As DataSet = VS.GetDescriptionSets(Username, Password, UserID)
            gleDescriptionSet.DataSource = dsDescriptionSets.Tables(0)
            Cursor = Cursors.Default
            Status("Booking Agents loaded")

        Catch ex As Exception
            Cursor = Cursors.Default
            Status("Error getting booking agents")
            MsgBoxDX("Error getting booking agents:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub gleAgent_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gleAgent.EditValueChanged

        ' The save is called before GetAgentProperties replaces dsBookingAgentPropertyList with a
        ' fresh DataSet, so it still works on the previously selected agent's list.
        SaveAgentPropertyList()
        ' A cleared lookup gives DBNull, which maps to 0. The list is then still fetched for ID 0,
        ' since GetAgentProperties accepts zero, but adding properties is disabled.
        Dim AgentUserID As Integer = If(IsDBNull(gleAgent.EditValue), 0, gleAgent.EditValue)
        GetAgentProperties(AgentUserID)
        If AgentUserID > 0 Then
            ddbAddNewProperties.Enabled = True
        Else
            ddbAddNewProperties.Enabled = False
        End If

    End Sub

    Public Sub GetAgentProperties(ByVal AgentUserID As Integer)
        Try
            ' Negative IDs are ignored and leave the previous list bound. Zero and positive IDs
            ' are fetched.
            If AgentUserID >= 0 Then
                Cursor = Cursors.WaitCursor
                Status("Getting property list")
                dsBookingAgentPropertyList = VS.GetBookingAgentPropertyList(Username, Password, UserID, AgentUserID)
                ' The whole DataSet is replaced rather than merged, so any unsaved rows in the old
                ' one are dropped here.
                bsBookingAgentPropertyList.DataSource = dsBookingAgentPropertyList.Tables(0)
                Cursor = Cursors.Default
                Status("")
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Status("Error getting properties")
            MsgBoxDX("Error getting property list:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub GetRateSets()
        Try
            Cursor = Cursors.WaitCursor
            Status("Getting rate sets")
            Dim dsRateSets As DataSet = VS.GetRateSets(Username, Password, UserID)
            ' Binds the rate-set table straight to gleRateSet, with no binding source in between.
            gleRateSet.DataSource = dsRateSets.Tables(0)
            Cursor = Cursors.Default
            Status("Rate Sets Loaded")

        Catch ex As Exception
            Cursor = Cursors.Default
            Status("Error getting rate sets")
            MsgBoxDX("Error getting rate sets:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


End Class
