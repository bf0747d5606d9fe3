''' <summary>
''' Polls a notifications web service on a timer, binds the returned table to the grid, and shows
''' the selected message together with its link. GetNotifications only sends an asynchronous
''' request, and GetNotificationsCompleted handles the result when it arrives. The completion
''' handler rebinds the data, plays a sound for each batch that holds newer rows, and shows forced
''' popups one at a time. While the popups are open the timer is stopped. Unread and total counts go
''' out through the NewNotifications event each time a row is marked read. The shared ds field and
''' the RefreshingDatset flag tie the rebinding step to the message loading that runs when the grid
''' selection changes.
''' </summary>
Public Class PanelNotifications
    Inherits DevExpress.XtraEditors.XtraUserControl
    Property LastNotificationDownloadDate As Date

    Public Sub New()
        InitializeComponent()
        ' Both the editor and the property are seeded from the saved setting, so the first poll
        ' uses the stored limit before the user edits anything.
        txtMaxNotifications.EditValue = My.Settings.ReturnMaxNotifications
        Me.ReturnMaxNotifications = My.Settings.ReturnMaxNotifications
    End Sub


#Region "Timer"
    Public Property TimerStarted() As Boolean
    Private _PollingInterval As Integer
    ''' <summary>
    ''' Passing True fetches straight away instead of waiting for the first tick, and the flag is
    ''' passed through as InitialPoll.
    ''' </summary>
    Public Sub StartTimer(ByVal DoInitialPoll As Boolean)
        Timer1.Start()
        Me.TimerStarted = True
        If DoInitialPoll Then
            GetNotifications(DoInitialPoll)
        End If
    End Sub
    Public Sub StopTimer()
        Timer1.Stop()
        Me.TimerStarted = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        GetNotifications(False)
    End Sub
#End Region

#Region "Download and popups"
    ''' <summary>
    ''' The completion handler is subscribed only once, so repeated polls do not run
    ''' GetNotificationsCompleted several times for one result.
    ''' </summary>
    Private handlerAttached As Boolean = False
    ''' <summary>
    ''' This flag is True while the binding source is being rebound, so the PositionChanged handler
    ''' calling GetMessage does not fetch a message or mark a row read during a refresh.
    ''' </summary>
    Private RefreshingDatset As Boolean = False
    Dim ds As New DataSet
    ''' <summary>
    ''' Returns as soon as the request is sent, and the result arrives in GetNotificationsCompleted.
    ''' The saved last-download date and the row limit set by the settings editor go with the
    ''' request.
    ''' </summary>
    Public Sub GetNotifications(ByVal InitialPoll As Boolean)
        Try
            lblPolling.Visible = True

            If Not handlerAttached Then
                AddHandler My.WebServices.Cylavio.GetNotificationsCompleted, AddressOf GetNotificationsCompleted
                handlerAttached = True
            End If

            My.WebServices.Cylavio.GetNotificationsAsync(General.Username, General.Password, _
                                                        General.UserID, Me.ReturnMaxNotifications, _
                                                        True, Nothing, Nothing, My.Settings.LastNotificationDownloadDate, _
                                                        InitialPoll)

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            General.Status("Error getting notifications")
        End Try
    End Sub
    Public Sub GetNotificationsCompleted(ByVal sender As Object, e As CylavioWS.GetNotificationsCompletedEventArgs)
        Try
            lblPolling.Visible = False
            ' The request above has already sent the previous download date. It is kept here
            ' before it is overwritten, so the comparison further down sees the previous value.
            Dim PreviousDownloadDate As Date = My.Settings.LastNotificationDownloadDate
            My.Settings.LastNotificationDownloadDate = Date.Now 'set date here so that it only runs once even if multiple users logged in

            ' With no data set, the current binding and selection stay as they are, but the
            ' download date has already moved forward.
            If e.Result.DS Is Nothing Then
                Return
            End If
            RefreshingDatset = True
            ' The ID of the selected row is kept so the selection can be restored after the
            ' rebind, and 0 means nothing was selected.
            Dim CurrentID As Integer = 0
            If BSNotifications.Position >= 0 Then
                CurrentID = BSNotifications.Current("ID")
            End If

            ds = e.Result.DS
            BSNotifications.DataSource = e.Result.DS.Tables(0)

            'find the latest notification date
            Dim LastDate As Date = "1 Jan 2000"
            For Each dr In e.Result.DS.Tables(0).Rows
                If dr("DateAdded") > LastDate Then
                    LastDate = dr("DateAdded")
                End If
            Next

            If My.Settings.NotificationSounds And e.Result.DS.Tables(0).Rows.Count > 0 Then
                If LastDate > PreviousDownloadDate Then 'always play a notification sound if new notification meets criteria
                    ' The sound is picked from the result's LastNotficationType, not from each
                    ' row. Types 0 to 3 have their own sounds, and any other value, such as the
                    ' grid's types 4 or 5, gets the generic one.
                    Select Case e.Result.LastNotficationType
                        Case Is = 0
                            My.Computer.Audio.Play(My.Resources.Notification_Alert, AudioPlayMode.Background)
                        Case Is = 1
                            My.Computer.Audio.Play(My.Resources.Notification_WorkOrder, AudioPlayMode.Background)
                        Case Is = 2
                            My.Computer.Audio.Play(My.Resources.Notification_NewBooking, AudioPlayMode.Background)
                        Case Is = 3
                            My.Computer.Audio.Play(My.Resources.Notification_Admin, AudioPlayMode.Background)
                        Case Else
                            My.Computer.Audio.Play(My.Resources.Notification_Generic, AudioPlayMode.Background)
                    End Select
                End If
                Cursor = Cursors.Default
            End If

            If CurrentID > 0 Then
                ' Find returns -1 when the ID is missing from the new table, and in that case the
                ' binding source keeps its default position.
                Dim pos As Integer = BSNotifications.Find("ID", CurrentID)
                If pos >= 0 Then
                    BSNotifications.Position = pos
                End If
            End If

            GetNotificationCounters()


            ' An empty result clears the memo and hides the link, because PositionChanged leaves
            ' the old text in place.
            If BSNotifications.Count = 0 Then
                txtMemo.Text = ""
                pnlLink.Visible = False
            End If

            RefreshingDatset = False


            'popups here
            StopTimer()
            Try
            For Each dr In e.Result.DS.Tables(0).Rows
                ' A popup is shown only for rows that are forced and still unread. Afterwards
                ' those two flags are changed in the local table, and the counters are raised
                ' again after each popup.
                If dr("ForcePopup") And Not dr("Read") Then 'display pups
                    Dim pop As New frmPopupNotification
                    pop.txtSubject.Text = dr("Subject")
                    pop.link1.Text = dr("URL").ToString.Trim
                    pop.pnlLink.Visible = pop.link1.Text <> ""
                    Dim MessageRowID As Integer = dr("ID")
                    pop.MessageRowID = MessageRowID
                    pop.ShowDialog()
                    pop.Dispose()
                    dr("Read") = 1 'mark as read
                    dr("ForcePopup") = 0
                    GetNotificationCounters()
                End If
            Next
            Finally
                StartTimer(False)
            End Try

        Catch ex As Exception
            ' The flag is reset here so later selection changes can load messages again after a
            ' failed refresh.
            RefreshingDatset = False
            Cursor = Cursors.Default
            General.Status("Error getting notifications")
        End Try
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Counts the rows in ds whose Read is false and raises the event with that count and the row
    ''' count. For example, 10 rows with 3 unread give (3, 10).
    ''' </summary>
    Public Sub GetNotificationCounters()
        Dim CountUnread As Integer = 0
        Dim TotalCount As Integer = ds.Tables(0).Rows.Count

        For Each dr In ds.Tables(0).Rows
            If Not dr("Read") Then
                CountUnread += 1
            End If
        Next

        RaiseEvent NewNotifications(CountUnread, TotalCount)
    End Sub
    Public Event NewNotifications(ByVal CountOfUnread As Integer, ByVal TotalCount As Integer)
#End Region

#Region "Grid interaction"
    ''' <summary>
    ''' A click loads the message again even when the selected row has not changed, which
    ''' PositionChanged alone would not do.
    ''' </summary>
    Private Sub GridViewNotifications_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewNotifications.Click
        GetMessage()
    End Sub
    Private Sub BSNotifications_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSNotifications.PositionChanged
        GetMessage()
        If BSNotifications.Position >= 0 Then
            ' The link panel appears only when the URL is not blank after trimming.
            If BSNotifications.Current("URL").ToString.Trim <> "" Then
                link1.Text = BSNotifications.Current("URL")
                pnlLink.Visible = True
            Else
                pnlLink.Visible = False
            End If
        Else
            pnlLink.Visible = False
        End If

    End Sub
    Public Sub GetMessage()
        ' The message is loaded only when a row is selected and no rebind is running.
        If BSNotifications.Position >= 0 And Not RefreshingDatset Then
            Cursor = Cursors.WaitCursor
            ' A blocking service call, so the wait cursor is shown around it. Both forms of the
            ' break tag become line breaks, and then the row is marked read locally and the
            ' counters are raised.
            Dim Msg As String = General.VS.GetNotificationMessage(General.Username, General.Password, General.UserID, BSNotifications.Current("ID"), True)
            txtMemo.EditValue = Msg.Replace("<br>", Environment.NewLine).Replace("<br />", Environment.NewLine)
            BSNotifications.Current("Read") = True 'mark as read
            GetNotificationCounters()
            Cursor = Cursors.Default

        End If
    End Sub
    Private Sub link1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link1.LinkClicked
        If BSNotifications.Position >= 0 Then
            ' An http scheme is first removed, then text that starts with https is opened
            ' unchanged and anything else gets http added. So a bare host and an http address both
            ' open over http.
            Dim prefix As String = link1.Text.Trim
            If prefix.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then prefix = prefix.Substring(7)
            Try
                If prefix.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                    Process.Start(prefix)
                Else
                    Process.Start("http://" & prefix)
                End If
            Catch ex As Exception
                General.MsgBoxDX("Error opening URL", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
        End If
    End Sub
    Private Sub GridViewNotifications_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewNotifications.CustomDrawCell
        ' Only the type column on data rows is drawn. The icon is a square with the row's height
        ' at the cell's left edge, and type 3 and unknown values share the same icon.
        If e.Column Is colType And e.RowHandle >= 0 Then
            Dim IconVal As Integer = Convert.ToInt32(e.CellValue)
            Dim g As System.Drawing.Graphics = e.Graphics
            Dim r As System.Drawing.Rectangle
            Dim imgsize As Integer = e.Bounds.Height
            r = New System.Drawing.Rectangle(e.Bounds.Location, New Size(imgsize, imgsize))
            Select Case IconVal
                Case 0'alert
                    g.DrawImage(My.Resources.navOverdrawn16, r)
                Case 1'WO
                    g.DrawImage(My.Resources.navGeneralWebSettings16, r)
                Case 2'booking
                    g.DrawImage(My.Resources.navAddBooking16, r)
                Case 3'admin
                    g.DrawImage(My.Resources.navInfo16, r)
                Case 4'maint
                    g.DrawImage(My.Resources.navPropertyDetalsIcon16, r)
                Case 5'Inspection
                    g.DrawImage(My.Resources.navMcManageOwners16, r)
                Case Else
                    g.DrawImage(My.Resources.navInfo16, r)

            End Select
            ' Clearing the display text hides the numeric type value behind the icon.
            e.DisplayText = ""
        End If

    End Sub

#End Region

#Region "Settings"
    Public Property ReturnMaxNotifications As Integer
    Private Sub txtMaxNotifications_Validated(sender As Object, e As System.EventArgs) Handles txtMaxNotifications.Validated
        ' Validated runs only after Validating has passed, so the property and the saved setting
        ' only receive values from 25 to 300, and the next poll uses the new limit.
        Me.ReturnMaxNotifications = txtMaxNotifications.EditValue
        My.Settings.ReturnMaxNotifications = Me.ReturnMaxNotifications
    End Sub
    Private Sub txtMaxNotifications_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtMaxNotifications.Validating
        Dim MaxVal As Integer = txtMaxNotifications.EditValue
        ' Both limits are allowed. A value such as 20 or 301 cancels validation, which keeps focus
        ' in the editor and shows the error text.
        If MaxVal < 25 Or MaxVal > 300 Then
            e.Cancel = True
            txtMaxNotifications.ErrorText = "Invalid value"
        End If
    End Sub
    Private Sub PanelNotifications_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Keeps the polling label as wide as the panel when it is resized.
        lblPolling.Width = Me.Width
    End Sub

#End Region

End Class
