' Handles the per-booking actions of the bookings panel: a card payment link, requirement codes,
' guest or owner confirmation emails through the VS service, availability icons on the date
' navigator, a printable calendar, change history, category locking, moving bookings and the rates
' summary. Nearly every handler works on the row under BSBookings.Current, so a booking must be
' selected first. Several actions call SaveBookings before contacting the service or opening a
' dialog, so the server and dialogs see the latest edits. Dialogs are shown modally and disposed
' once they return, and the two WithEvents dialog fields route their events back into this class.
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports DevExpress.XtraReports.UI

Partial Public Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Globals"
    ''' <summary>
    ''' Declared WithEvents so the preview's ConfirmSendEmail event reaches
    ''' ConfirmEmailConfirmation; it is only assigned while SendConfirmation runs in preview mode.
    ''' </summary>
    Private WithEvents PreviewForm As frmPreviewBookingConfirmation
#End Region

#Region "Credit Cards"

    ''' <summary>
    ''' Returns an empty string when the user is neither managed nor MC, or when no booking is
    ''' current, and both callers treat that as "do nothing". For example, PropertyID 12, booking
    ''' 345, amount text "150.5" and payment type 1 give
    ''' ...?pid=12&amp;bid=345&amp;a=150.5&amp;PT=sd.
    ''' </summary>
    Public Function BuildCCLink() As String
        'PID = property ID
        'BID = booking ID
        'A = amount to pay
        'PT = payment type
        'RP = Request pre-approval only
        'SD = make full payment AND charge the card

        If eUser.IsUserManaged Or eUser.MC Then
            Dim BookingID As Integer
            Dim BookingDateFrom As Date
            Try
                ' If no booking is current, the warning is shown and no link is built.
                BookingID = CType(BSBookings.Current("ID"), Integer)
                BookingDateFrom = CType(BSBookings.Current("datefrom"), Date)

            Catch ex As Exception
                XtraMessageBox.Show("You need to add and select a booking first", "Credit Card Processing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return ""
            End Try
            frmCylavio.SaveAllSettings()

            Dim FullLink As String = "https://secure.payments.example/cc/cc-payment.aspx?pid=" & PropertyID & "&bid=" & BookingID
            Dim AmountLink As String = ""
            ' Val yields 0 for empty or non-numeric text, so the a parameter is left out for
            ' blank, zero or negative amounts; the invariant culture keeps a dot as the decimal
            ' separator whatever the machine locale.
            If Val(txtCCAmount.Text) > 0 Then
                AmountLink = "&a=" & Val(txtCCAmount.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If

            Dim PaymentLink As String = "&PT="
            ' Any EditValue other than 0 or 1 leaves PT with an empty value.
            Select Case radCCPaymentType.EditValue
                Case 0 : PaymentLink &= "rp"
                Case 1 : PaymentLink &= "sd"
            End Select

            FullLink = FullLink & AmountLink & PaymentLink
            Return FullLink
        Else
            Return ""
        End If
    End Function

    Private Sub lnkCCPaymentLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCCPaymentLink.LinkClicked
        Dim Link As String = BuildCCLink()
        If Link = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Process.Start hands the https link to the system's default browser.
        Process.Start(Link)
        Me.Cursor = Cursors.Default
        popupMoveBooking.HidePopup()
    End Sub

    Private Sub btnCCCopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCCCopyToClipboard.Click
        Dim Link As String = BuildCCLink()
        ' Besides skipping the unavailable case, this check keeps an empty string away from
        ' Clipboard.SetText, which rejects empty text.
        If Link = "" Then Exit Sub
        Clipboard.SetText(Link)
    End Sub

#End Region
#Region "Booking Requirements"
    ''' <summary>
    ''' Rebuilds the requirements text by joining the values of the checked items in list order with
    ''' no separator, so checked items with values "A" and "C" give "AC". While ChangingRow is True
    ''' the handler exits and leaves the row untouched; EndEdit commits the new text into the bound
    ''' row.
    ''' </summary>
    Private Sub ckBookingRequirements_ItemCheck(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles ckBookingRequirements.ItemCheck
        Dim str As String = ""
        If ChangingRow Then Exit Sub
        For x As Integer = 0 To ckBookingRequirements.Items.Count - 1
            If ckBookingRequirements.GetItemCheckState(x) = CheckState.Checked Then
                str += ckBookingRequirements.GetItemValue(x)
            End If
        Next x
        txtBookingRequirements.EditValue = str
        BSBookings.EndEdit()
    End Sub
#End Region
#Region "Guest Confirmations"
    Private Sub btnCancelGuestBookingConfirmationPopup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelGuestBookingConfirmationPopup.Click
        btnGuestBookingConfirmation.HideDropDown()
    End Sub

    ''' <summary>
    ''' A DBNull email converts to an empty string, so the box is cleared rather than failing; the
    ''' field visibility and template list are then refreshed for the selected recipient type.
    ''' </summary>
    Private Sub popupGuestBookingConfirmation_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupGuestBookingConfirmation.Popup
        If BSBookings.Current("Email").ToString.Trim <> "" Then
            txtGuestConfEmailAddress.Text = BSBookings.Current("Email").ToString.Trim
        Else
            txtGuestConfEmailAddress.Text = ""
        End If
        EnableDisableBookingConfirmationFields()
    End Sub

    Private Sub btnSendGuestBookingConfirmation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendGuestBookingConfirmation.Click
        SendConfirmation(False)
    End Sub

    ''' <summary>
    ''' Runs while the preview dialog opened by SendConfirmation(True) is still showing; it sends
    ''' the real email and closes the preview, after which the outer ShowDialog returns and disposes
    ''' it.
    ''' </summary>
    Public Sub ConfirmEmailConfirmation() Handles PreviewForm.ConfirmSendEmail
        SendConfirmation(False)
        PreviewForm.Close()
    End Sub
    ''' <summary>
    ''' Saves the bookings first so the service builds the message from stored data, then sends the
    ''' recipient type, email, copy-to-self flag, preview flag and chosen template. In preview mode
    ''' the returned text is HTML to display; otherwise an empty return means success and any other
    ''' text is shown as the error message. Exceptions reset the cursor and report ex.Message.
    ''' </summary>
    Public Sub SendConfirmation(Preview As Boolean)
        Dim sMsg As String

        btnGuestBookingConfirmation.HideDropDown()
        SaveBookings()
        Dim strEmail As String = txtGuestConfEmailAddress.Text.Trim
        Try
            Me.Cursor = Cursors.WaitCursor
            Status("Sending confirmation")
            sMsg = VS.SendGuestConfirmation(Username, Password, UserID, BSBookings.Current("ID"), radOwnerOrGuestConfirmation.EditValue, strEmail, ckCopyToSelf.Checked, Preview, gleTemplate.EditValue)
            Me.Cursor = Cursors.Default

            ' A fresh preview form is created per preview; Exit Sub skips the sent-status handling
            ' because nothing was sent.
            If Preview = True Then
                PreviewForm = New frmPreviewBookingConfirmation
                PreviewForm.HTML = sMsg
                PreviewForm.ShowDialog()
                PreviewForm.Dispose()
                Exit Sub
            End If

            If sMsg = "" Then
                Status("Confirmation email sent")
            Else
                MsgBoxDX(sMsg, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Status("Error sending email")
            MsgBoxDX(ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub radOwnerOrGuestConfirmation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOwnerOrGuestConfirmation.SelectedIndexChanged
        EnableDisableBookingConfirmationFields()
    End Sub

    Public Sub EnableDisableBookingConfirmationFields()
        ' EditValue 0 is the owner case (template type 11 below), which has no recipient field to
        ' show; both branches reload templates because the template type depends on this choice.
        If radOwnerOrGuestConfirmation.EditValue = 0 Then
            txtGuestConfEmailAddress.Visible = False
            lblEmailAddress.Visible = False
            GetBookingConfirmationTemplates()
        Else
            txtGuestConfEmailAddress.Visible = True
            lblEmailAddress.Visible = True
            GetBookingConfirmationTemplates()
        End If
    End Sub

    ''' <summary>
    ''' Asks the service for templates of type 11 when the radio value is 0 and type 10 otherwise,
    ''' binds them to gleTemplate and preselects the first row. Send and Preview are enabled only
    ''' when at least one template came back; on an exception the buttons keep their previous state
    ''' and the error is shown.
    ''' </summary>
    Public Sub GetBookingConfirmationTemplates()
        'populate the templates
        Dim dsTemplates As DataSet
        Dim NumberOfTemplatesSHowing As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            '10=guest confirmation
            '11=owner confirmation
            NumberOfTemplatesSHowing = If(radOwnerOrGuestConfirmation.EditValue = 0, 11, 10)
            dsTemplates = VS.GetEmailTemplates(Username, Password, UserID, 0, True, NumberOfTemplatesSHowing)
            bsTemplates.DataSource = dsTemplates.Tables(0)
            gleTemplate.Properties.DataSource = bsTemplates
            If dsTemplates.Tables(0).Rows.Count > 0 Then
                gleTemplate.EditValue = dsTemplates.Tables(0).Rows(0)("ID")
                btnSendGuestBookingConfirmation.Enabled = True
                btnPreview.Enabled = True
            Else
                btnSendGuestBookingConfirmation.Enabled = False
                btnPreview.Enabled = False
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#End Region
#Region "Print Calendar"

    ''' <summary>
    ''' Pending edits are saved as soon as the confirmation drop-down is opened.
    ''' </summary>
    Private Sub btnGuestBookingConfirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuestBookingConfirmation.Click
        SaveBookings()
    End Sub

    ''' <summary>
    ''' Overlays an image matching the CheckAvailable code for each day cell; code 0 draws nothing
    ''' extra.
    ''' </summary>
    Private Sub DateNavigator1_CustomDrawDayNumberCell(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs) Handles DateNavigator1.CustomDrawDayNumberCell
        Select Case CheckAvailable(e.Date)
            Case 1
                e.Graphics.DrawImage(My.Resources.arrive, e.Bounds)
            Case 2
                e.Graphics.DrawImage(My.Resources.depart, e.Bounds)
            Case 3
                e.Graphics.DrawImage(My.Resources.sameday, e.Bounds)
            Case 4
                e.Graphics.DrawImage(My.Resources.booked, e.Bounds)
            Case 0
                'note - can draw anything on empty day here
        End Select
    End Sub

    Public Sub RefreshCalendar()
        DateNavigator1.Refresh()
    End Sub

    ''' <summary>
    ''' Scans every booking row, skipping rows whose Cancelled value is nonzero, and strips the time
    ''' from both booking dates. A day strictly inside any booking returns 4 at once; otherwise 1 is
    ''' added per booking arriving that day and 2 per booking departing. Example: bookings 1–5 and
    ''' 5–8 tested on day 5 give 2 + 1 = 3 (same-day turnover), while day 3 gives 4.
    ''' </summary>
    Public Function CheckAvailable(ByVal TestDate As Date) As Integer
        'is date available?
        'if a new booking is added the function will be called before any datasource changes have been made - this would generate an error

        'return values
        '0 = available
        '1 = arriving
        '2 = departing
        '3 = both
        '4 = booked
        Dim x As Integer = 0
        Dim FromDate As Date
        Dim ToDate As Date
        Dim iCancel As Integer
        Dim Skip As Boolean = False
        For Each row As DataRow In dsBookings.Tables("bookings").Rows
            FromDate = row("datefrom")
            FromDate = FromDate.Date
            ToDate = row("dateto")
            ToDate = ToDate.Date
            iCancel = row("Cancelled")
            If iCancel = 0 Then
                If TestDate > FromDate And TestDate < ToDate Then   'changed 16/3/12 to check for less than of same day booking. Before would make same day available if another booking existed in the middle that day
                    x = 4
                    Exit For
                Else
                    If FromDate = TestDate Then
                        x += 1
                        'arriving
                    End If
                    If ToDate = TestDate Then
                        x += 2
                        'departing
                    End If
                End If
            End If
        Next
        Return x

    End Function

    ''' <summary>
    ''' The report receives a copy of the bookings dataset as well as the live dataset as its
    ''' DataSource, and opens on day 1 of the year and month picked in the two combos; the preview
    ''' is modal, so disposal waits until it closes.
    ''' </summary>
    Private Sub btnPrintCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCalendar.Click
        Dim RPT As New ReportAvailabilityCalendar
        RPT.dsBookings = dsBookings.Copy
        RPT.DataSource = dsBookings
        RPT.txtProperty.Text = "Property: " & frmCylavio.PL.Text
        RPT.DateNavigator1.DateTime = New DateTime(cmbPrintCalendarYear.EditValue, cmbPrintCalendarMonth.EditValue, 1)
        RPT.ShowRibbonPreviewDialog()
        RPT.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Restores the bottom menu bar that is hidden while the add-booking page is shown.
    ''' </summary>
    Private Sub AddBooking1_Cancelled() Handles AddBooking1.Cancelled
        'cancel button has been pressed on the booking page
        AddBooking1.Visible = False
        pnlBottomMenuBar.Visible = True
    End Sub

    ''' <summary>
    ''' Reloads the list and selects the new booking before opening the rates summary, so
    ''' ShowRatesAndExtras acts on the new row; the summary is skipped when the booking has blackout
    ''' dates.
    ''' </summary>
    Private Sub AddBooking1_NewBookingAdded(ByVal NewBookingID As Integer, ByVal BlackoutDates As Boolean) Handles AddBooking1.NewBookingAdded
        AddBooking1.Visible = False
        pnlBottomMenuBar.Visible = True
        GetBookings(True)
        GotoBooking(NewBookingID)
        'If blackout dates is false (no blackout dates) then add rates
        If BlackoutDates = False Then
            ShowRatesAndExtras()
        End If

    End Sub


    Private Sub popupBookingChanges_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupBookingChanges.Popup
        Dim ds As DataSet
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Loads change history only for the current booking ID. On error the grid is cleared
            ' and the error is shown.
            ds = VS.GetBookingsAudit(Username, Password, UserID, 0, PropertyID, Date.Now, Date.Now, 0, True, True, True, BSBookings.Current("ID"))
            gridBookings.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            gridBookings.DataSource = Nothing
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the drop-down opening for a booking already in a CRS category, so its category cannot
    ''' be changed through the list.
    ''' </summary>
    Private Sub cmbBookingCategory_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbBookingCategory.QueryPopUp
        'dont want to allow the user to change the category of a CRS booking
        If cmbBookingCategory.EditValue = enumDefaultBookingCategories.CRS_Booking Or cmbBookingCategory.EditValue = enumDefaultBookingCategories.CRS_PacklateBooking Then
            MsgBoxDX("Cannot change the category from a CRS booking", "Error changing category", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Cancels any attempt to pick a CRS category, so together with the QueryPopUp check CRS
    ''' categories can neither be entered nor left through this editor.
    ''' </summary>
    Private Sub cmbBookingCategory_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles cmbBookingCategory.EditValueChanging
        If e.NewValue = enumDefaultBookingCategories.CRS_Booking Or e.NewValue = enumDefaultBookingCategories.CRS_PacklateBooking Then
            e.Cancel = True
        End If
    End Sub


    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        MoveBooking()
    End Sub
    ''' <summary>
    ''' Passes the current property and booking to the move dialog; only a reported success reloads
    ''' the bookings, and either way the dialog is disposed afterwards.
    ''' </summary>
    Public Sub MoveBooking()
        Dim F As New frmMoveBooking
        F.OldPropertyID = PropertyID
        F.BookingID = BSBookings.Current("ID")
        F.ShowDialog()
        If F.Successful Then
            GetBookings(True)
            Status("Booking moved")
        Else
            Status("Booking not moved")
        End If
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Right-clicking a row shows the custom booking popup at the mouse position, and e.Allow =
    ''' False suppresses the grid's built-in row menu.
    ''' </summary>
    Private Sub GridView1_PopupMenuShowing(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing
        If e.MenuType = GridMenuType.Row Then
            popupMoveBooking.ShowPopup(Cursor.Position)
            e.Allow = False
        End If
    End Sub

    Private Sub mnuCancelMoveBookingPopup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuCancelMoveBookingPopup.ItemClick
        popupMoveBooking.HidePopup()
    End Sub

    Private Sub mnuMoveBooking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuMoveBooking.ItemClick
        popupMoveBooking.HidePopup()
        MoveBooking()
    End Sub

    Private Sub mnuPrintBooking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuPrintBooking.ItemClick
        PrintBooking()
    End Sub

    Private Sub mnuCancelBooking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuCancelBooking.ItemClick
        CancelBooking()
    End Sub
#Region "supplier ref"
    Private Sub gleReferrer_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gleReferrer.EditValueChanged
        ShowHideSupplierRef()
    End Sub

    ''' <summary>
    ''' AndAlso binds tighter than Or, so the supplier reference shows when the referrer is non-null
    ''' and above 2, or the agent is non-null and above 0; referrer 3 with a null agent shows it,
    ''' referrer 2 with agent 0 hides it.
    ''' </summary>
    Public Sub ShowHideSupplierRef()
        If IsDBNull(gleReferrer.EditValue) = False AndAlso gleReferrer.EditValue > 2 Or IsDBNull(gleAgent.EditValue) = False AndAlso gleAgent.EditValue > 0 Then
            lblSupplierRef.Visible = True
            txtSupplierRef.Visible = True
        Else
            lblSupplierRef.Visible = False
            txtSupplierRef.Visible = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Declared WithEvents so the summary dialog's pool heat changes reach PoolHeatCheckChanged; it
    ''' is assigned each time ShowRatesAndExtras opens the dialog.
    ''' </summary>
    Private WithEvents F As frmTotalBookingSummary

    Public Sub PoolHeatCheckChanged(ByVal PH As Boolean) Handles F.PoolHeatTickedChanged
        ' The row stores -1 for ticked and 0 for unticked.
        BSBookings.Current("PoolHeat") = If(PH = True, -1, 0)
    End Sub

    Private Sub btnRateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRateDetails.Click
        ShowRatesAndExtras()
    End Sub

    ''' <summary>
    ''' Needs a current row and saves edits before opening the summary. Users who are not MC only
    ''' get the dialog for bookings whose OwnerBooking value is nonzero. The booking list is
    ''' reloaded afterwards only when the dialog reports that base rates were updated.
    ''' </summary>
    Public Sub ShowRatesAndExtras()
        If BSBookings.Position >= 0 Then
            'save changes that owners may have made.  
            SaveBookings()
            'Dont allow owners to change anything if in read only mode (monitor)
            If eUser.MC = False And BSBookings.Current("OwnerBooking") = 0 Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            F = New frmTotalBookingSummary
            F.BookingID = BSBookings.Current("ID")
            Me.Cursor = Cursors.Default
            F.ShowDialog()

            If F.BaseRatesUpdated Then GetBookings(False)
            F.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the grid opens the same rates and extras summary as the menu item.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ShowRatesAndExtras()
    End Sub

    Private Sub mnuViewRatesAndExtras_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuViewRatesAndExtras.ItemClick
        ShowRatesAndExtras()
    End Sub

    Private Sub mnuAddNewBooking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuAddNewBooking.ItemClick
        Me.AddBooking()
    End Sub

End Class
