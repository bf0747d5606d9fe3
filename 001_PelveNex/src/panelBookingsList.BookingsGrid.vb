' Loads bookings into a grid inside panelBookingsList, filters them in memory, draws and guards
' cells, and passes the selected row to other forms. GetBookings replaces dsBookings, which
' bsBookings feeds to the grid, and restyles the columns. RefreshView first sends pending edits
' through SaveBookingsTOPaid and reloads only when none remain. FilterBookings turns eight
' checkboxes into a row filter over the rows already loaded, so filtering needs no reload. Rows
' with BookingType 2 are handled specially throughout: several cells are blanked, they cannot be
' edited in place, double-clicking opens a summary, and they get no tax date fill.
Imports WinFormHtmlEditor
Imports System.Data.SqlClient
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Partial Public Class panelBookingsList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Does nothing unless Refresh is True, so a bare call has no effect. The Finally block resets
    ''' the cursor and hides the wait panel even when loading throws, but the exception still
    ''' reaches the caller.
    ''' </summary>
    Public Sub GetBookings(Optional Refresh As Boolean = False)
        If Refresh = True Then

            ShowPleaseWait("Loading ...")
            Try

            Me.Cursor = Cursors.WaitCursor
            ' Both check editors store -1 for checked and 0 for unchecked, the same pair PHChanged
            ' writes, and show a picture instead of a tick box.
            Dim repositoryItem1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(GridBookings.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)

            repositoryItem1.PictureChecked = My.Resources.Resources.navEscrowReccuringPayments16
            repositoryItem1.PictureUnchecked = My.Resources.Resources.navBlank16
            repositoryItem1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
            repositoryItem1.ValueChecked = -1
            repositoryItem1.ValueUnchecked = 0
            repositoryItem1.DisplayValueChecked = "Y"
            repositoryItem1.DisplayValueUnchecked = " "

            GridViewBookings.Columns("BackToBack").ColumnEdit = repositoryItem1

            Dim repositoryItem2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(GridBookings.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)

            repositoryItem2.PictureChecked = My.Resources.Resources.navPool16
            repositoryItem2.PictureUnchecked = My.Resources.Resources.navBlank16
            repositoryItem2.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
            repositoryItem2.ValueChecked = -1
            repositoryItem2.ValueUnchecked = 0
            repositoryItem2.DisplayValueChecked = "Y"
            repositoryItem2.DisplayValueUnchecked = " "

            GridViewBookings.Columns("PoolHeat").ColumnEdit = repositoryItem2

            ' Val reads only the leading number, so "123abc" gives 123 and "abc" gives 0. If the
            ' value overflows Integer, the empty Catch leaves RefNo at 0.
            Dim RefNo As Integer = 0
            Try
                RefNo = Val(txtBookingReference.Text)
            Catch ex As Exception

            End Try

            Dim SS As String = ""
            SS = txtSearchString.Text.Trim

            ' The returned data set replaces dsBookings as a whole. That is why RefreshView will
            ' not reach this point while edits are still pending.
            dsBookings = VS.GetMCAllBookings(Username, Password, UserID, RefNo, SS, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue), False, radSearchOnDate.EditValue, ckIncludeFinancials.Checked, ckIncludeCancelled.Checked)
            ' When the split view is showing, the grid is rebound while it is hidden, and it is
            ' shown again afterwards.
            If GridSplitContainer1.IsSplitViewVisible = True Then
                GridSplitContainer1.HideSplitView()
                bsBookings.DataSource = dsBookings.Tables("Bookings")
                GridSplitContainer1.ShowSplitView()
            Else
                bsBookings.DataSource = dsBookings.Tables("Bookings")
            End If
            Me.Cursor = Cursors.Default
            ' Condition 1 covers today from midnight to 23:59:59, and condition 2 covers tomorrow
            ' through seven days from today. Both bounds are recomputed on every load, so the
            ' highlighting tracks the current date.
            GridViewBookings.FormatConditions(1).Value1 = Date.Now.Date
            GridViewBookings.FormatConditions(1).Value2 = Format(Date.Now.Date, "dd MMM yyyy 23:59:59")
            GridViewBookings.FormatConditions(2).Value1 = DateAdd(DateInterval.Day, 1, Date.Now.Date)
            GridViewBookings.FormatConditions(2).Value2 = DateAdd(DateInterval.Day, 7, Now.Date)

            GetBookingCategories()

            ' Column order and visibility are forced only while imgFilter is hidden. The financial
            ' columns then take visible indexes 20 to 41 in a fixed order, and their visibility
            ' follows ckIncludeFinancials.
            If imgFilter.Visible = False Then
                colMCComms.VisibleIndex = 20
                colBaseRentalAmountExTax.VisibleIndex = 21
                colTaxOnRental.VisibleIndex = 22
                colRentalIncTax.VisibleIndex = 23
                colCleaningFeeExTax.VisibleIndex = 24
                colTaxOnCleaningFee.VisibleIndex = 25
                colCleaningFeeIncTax.VisibleIndex = 26
                colBookingFeeExTax.VisibleIndex = 27
                colTaxOnBookingFee.VisibleIndex = 28
                colBookingFeeIncTax.VisibleIndex = 29
                colPoolHeatExTax.VisibleIndex = 30
                colTaxOnPoolHeat.VisibleIndex = 31
                colPoolHeatIncTax.VisibleIndex = 32
                colExtrasExTax.VisibleIndex = 33
                colTaxOnExtras.VisibleIndex = 34
                colExtrasIncTax.VisibleIndex = 35
                colTotalExTax.VisibleIndex = 36
                colTotalTax.VisibleIndex = 37
                colTotalIncTax.VisibleIndex = 38
                colAmountReceived.VisibleIndex = 39
                colAmountDue.VisibleIndex = 40
                colUserDefined.VisibleIndex = 41


                colMCComms.Visible = ckIncludeFinancials.Checked
                colBaseRentalAmountExTax.Visible = ckIncludeFinancials.Checked
                colTaxOnRental.Visible = ckIncludeFinancials.Checked
                colRentalIncTax.Visible = ckIncludeFinancials.Checked
                colCleaningFeeExTax.Visible = ckIncludeFinancials.Checked
                colTaxOnCleaningFee.Visible = ckIncludeFinancials.Checked
                colCleaningFeeIncTax.Visible = ckIncludeFinancials.Checked
                colBookingFeeExTax.Visible = ckIncludeFinancials.Checked
                colTaxOnBookingFee.Visible = ckIncludeFinancials.Checked
                colBookingFeeIncTax.Visible = ckIncludeFinancials.Checked
                colPoolHeatExTax.Visible = ckIncludeFinancials.Checked
                colTaxOnPoolHeat.Visible = ckIncludeFinancials.Checked
                colPoolHeatIncTax.Visible = ckIncludeFinancials.Checked
                colExtrasExTax.Visible = ckIncludeFinancials.Checked
                colTaxOnExtras.Visible = ckIncludeFinancials.Checked
                colExtrasIncTax.Visible = ckIncludeFinancials.Checked
                colTotalExTax.Visible = ckIncludeFinancials.Checked
                colTotalTax.Visible = ckIncludeFinancials.Checked
                colTotalIncTax.Visible = ckIncludeFinancials.Checked
                colAmountReceived.Visible = ckIncludeFinancials.Checked
                colAmountDue.Visible = ckIncludeFinancials.Checked
                colUserDefined.Visible = ckIncludeFinancials.Checked
                ' This column follows the financials checkbox but gets no fixed index, so it keeps
                ' whatever position the layout gave it.
                colBalanceDueDate.Visible = ckIncludeFinancials.Checked

                ' The cancellation columns follow the same checkbox that was passed to the query
                ' above.
                colCancelled.Visible = ckIncludeCancelled.Checked
                colDateCancelled.Visible = ckIncludeCancelled.Checked
            End If


            Finally
                Me.Cursor = Cursors.Default
                HidePleaseWait()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sends only the changed rows. Demo mode returns before anything is sent, and no changes means
    ''' nothing to do.
    ''' </summary>
    Public Sub SaveBookingsTOPaid()
        If DemoMode Then Exit Sub
        Try
            If dsBookings.HasChanges Then
                ' Save
                Me.Cursor = Cursors.WaitCursor
                Status("Saving T.O. Settings")
                Dim A As String = VS.SavePaidByTO(Username, Password, UserID, dsBookings.GetChanges)
                Me.Cursor = Cursors.Default
                ' An empty reply means success, so AcceptChanges stops the same rows being sent
                ' again. Any other text is shown as the error, and the changes stay pending.
                If A = "" Then
                    dsBookings.AcceptChanges()
                    Status("T.O. settings saved")
                Else
                    MsgBoxDX("Error saving changes: " & A, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error saving changes: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        GridBookings.ShowPrintPreview()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click

        RefreshView()

    End Sub

    ''' <summary>
    ''' The order matters. Pending edits are saved first, and if they are still pending afterwards
    ''' the reload is skipped, because GetBookings would replace dsBookings and drop them. In demo
    ''' mode the reload goes ahead regardless.
    ''' </summary>
    Public Sub RefreshView()

        SaveBookingsTOPaid()
        If Not DemoMode AndAlso dsBookings IsNot Nothing AndAlso dsBookings.HasChanges Then Exit Sub
        GetBookings(True)

    End Sub

    ''' <summary>
    ''' Does nothing without a current row, or when access control is on and BM_TMA is off.
    ''' Otherwise it sets frmCylavio.PL to the row's PropertyID, shows the bookings view, and only
    ''' then asks pnlBookings to go to the row's ID.
    ''' </summary>
    Public Sub GotoBooking()
        If bsBookings.Position >= 0 Then

            If eUser.AccessControl.EnableAccessControl = True And eUser.AccessControl.BM_TMA = False Then Exit Sub

            Dim PropertyID As Integer
            Dim BookingID As Integer
            PropertyID = bsBookings.Current("PropertyID")
            BookingID = bsBookings.Current("ID")
            frmCylavio.PL.EditValue = PropertyID
            frmCylavio.ShowBookings()
            Me.Cursor = Cursors.WaitCursor
            pnlBookings.GotoBooking(BookingID)
            InfoScreen("infoBookings")

            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub btnCancelSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelSearch.Click
        popupSearch.HidePopup()
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        RefreshView()
        popupSearch.HidePopup()
    End Sub

    ''' <summary>
    ''' Clears only the two text criteria; dates and checkboxes keep their values for the reload.
    ''' </summary>
    Private Sub btnRemoveFilters_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveFilters.Click
        txtBookingReference.Text = ""
        txtSearchString.Text = ""
        RefreshView()
    End Sub

    Private Sub GridBookings_Click(sender As Object, e As System.EventArgs) Handles GridBookings.Click

    End Sub

    ''' <summary>
    ''' Refuses a stored layout whose version is lower than the grid's current LayoutVersion. For
    ''' example, a layout saved as "2" is not applied once the version is "3".
    ''' </summary>
    Private Sub GridViewBookings_BeforeLoadLayout(sender As Object, e As DevExpress.Utils.LayoutAllowEventArgs) Handles GridViewBookings.BeforeLoadLayout
        If Val(e.PreviousVersion) < Val(GridViewBookings.OptionsLayout.LayoutVersion) Then
            e.Allow = False
        End If
    End Sub

    ''' <summary>
    ''' Three independent blocks, each swallowing its own errors, so a bad value in one never stops
    ''' the others or breaks painting.
    ''' </summary>
    Private Sub GridViewBookings_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewBookings.CustomDrawCell
        Try
            If e.Column.FieldName = "BookingCategory" Then
                Dim BC As Integer = e.CellValue

                ' Only categories above 1 are coloured. Their back and text colours come from the
                ' row in BSBookingCategories with the same ID, and the fill fades to white.
                If BC > 1 Then
                    Dim nColor As Integer = BSBookingCategories(BSBookingCategories.Find("ID", BC))("Color")
                    e.Appearance.BackColor = System.Drawing.Color.FromArgb(nColor)
                    e.Appearance.BackColor2 = Color.White
                    Dim TextColor As Integer
                    TextColor = BSBookingCategories(BSBookingCategories.Find("ID", BC))("TextColor")
                    e.Appearance.ForeColor = System.Drawing.Color.FromArgb(TextColor)
                End If
            End If
        Catch ex As Exception

        End Try

        Try
            ' The type column never shows text. DisplayText is cleared before the Select, so
            ' unlisted values leaving through Exit Try also show blank. Only type 2 gets a
            ' picture, drawn in a square as tall as the cell at its top-left corner.
            If e.Column Is colBookingType Then
                Dim B As Integer = e.CellValue
                e.DisplayText = ""
                Select Case B
                    Case 1
                    Case 2
                    Case Else
                        Exit Try
                End Select


                Dim g As Graphics = e.Graphics
                Dim d As Int16 = e.Bounds.Height

                Dim p As Point = e.Bounds.Location
                Dim s As Size = New Size(d, d)
                Dim r As Rectangle = New Rectangle(p, s)
                If B = 2 Then
                    g.DrawImage(My.Resources.OutboundBooking, r)
                End If

            End If

        Catch ex As Exception

        End Try

        Try
            ' For type 2 rows the listed columns are blanked whatever they hold.
            If GridViewBookings.GetRowCellValue(e.RowHandle, "BookingType") = 2 Then
                If e.Column Is colNextBookingArriveDate Or e.Column Is colTOPaid Or e.Column Is colImportedBookingRef Or e.Column Is colMCComms Or e.Column Is colAddress1 Or e.Column Is colCanAgentSeeMCAndPropertyDetails Or e.Column Is colTaxReportDate Then
                    e.DisplayText = ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Type 2 rows open the summary dialog instead of navigating, in line with ShowingEditor
    ''' blocking in-place edits for them.
    ''' </summary>
    Private Sub GridViewBookings_DoubleClick(sender As Object, e As System.EventArgs) Handles GridViewBookings.DoubleClick
        If bsBookings.Position >= 0 Then

            If bsBookings.Current("BookingType") = 2 Then
                ShowTotalBookingSummary()
            Else
                Me.GotoBooking()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a DataView filter of the form (type clauses) AND (date clauses). With all eight boxes
    ''' clear, "1=2" hides every row; with all eight ticked, the filter is removed. Ticking
    ''' outbound, agent and previous guests gives "(BookingType = 2 OR BookingType = 1) AND (1=2 or
    ''' dateto &lt; #today 23:59#)".
    ''' </summary>
    Public Sub FilterBookings() Handles ckShowOutboundBookings.EditValueChanged, _
        ckShowNativeBookings.EditValueChanged, ckShowAgentBookings.EditValueChanged, _
        ckViewCurrentGuests.EditValueChanged, ckViewGuestsArrivingToday.EditValueChanged, _
        ckViewGuestsArrivingWithinWeek.EditValueChanged, ckViewFutureGuests.EditValueChanged, _
        ckViewPreviousGuests.EditValueChanged

        Dim F As String = ""

        If ckShowOutboundBookings.Checked = False And ckShowAgentBookings.Checked = False And ckShowNativeBookings.Checked = False And ckViewCurrentGuests.Checked = False And ckViewFutureGuests.Checked = False And ckViewGuestsArrivingToday.Checked = False And ckViewGuestsArrivingWithinWeek.Checked = False And ckViewPreviousGuests.Checked = False Then
            bsBookings.Filter = "1=2"
            Exit Sub
        End If

        If ckShowOutboundBookings.Checked = True And ckShowNativeBookings.Checked = True And ckShowAgentBookings.Checked = True And ckViewCurrentGuests.Checked = True And ckViewFutureGuests.Checked = True And ckViewGuestsArrivingToday.Checked = True And ckViewGuestsArrivingWithinWeek.Checked = True And ckViewPreviousGuests.Checked = True Then
            bsBookings.Filter = ""
            Exit Sub
        End If

        Try


            F = "("

            ' FirstPart records whether a clause has been written yet, so " OR " goes only between
            ' clauses. With no type ticked, "BookingType = -1" keeps the parentheses valid and
            ' matches none of types 0, 1 or 2.
            Dim FirstPart As Boolean = False
            If ckShowOutboundBookings.Checked = True Then
                F = F & "BookingType = 2"
                FirstPart = True
            End If

            If ckShowNativeBookings.Checked = True Then
                F = F & If(FirstPart = True, " OR ", "") & "BookingType = 0"
                FirstPart = True
            End If

            If ckShowAgentBookings.Checked = True Then
                F = F & If(FirstPart = True, " OR ", "") & "BookingType = 1"
                FirstPart = True
            End If
            If FirstPart = False Then F = F & "BookingType = -1"

            F = F & ") "

            ' Seeding the date group with the always-false "1=2" lets every date clause start with
            ' "or". With no date box ticked, the whole filter matches nothing.
            F = F & "AND (1=2 "


            If ckViewPreviousGuests.Checked = True Then
                ' Dates go between # signs and are formatted with the invariant culture, so the
                ' month name parses the same way under any locale.
                F = F & "or dateto < #" & Date.Now.Date.ToString("dd MMM yyyy 23:59", Globalization.CultureInfo.InvariantCulture) & "# "
            End If


            ' Current guests arrived before the end of today and leave after it.
            If ckViewCurrentGuests.Checked = True Then
                F = F & " or (datefrom < #" & Date.Now.Date.ToString("dd MMM yyyy 23:59", Globalization.CultureInfo.InvariantCulture) & "# and dateto > #" & Date.Now.Date.ToString("dd MMM yyyy 23:59:59", Globalization.CultureInfo.InvariantCulture) & "#) "
            End If

            If ckViewGuestsArrivingToday.Checked = True Then
                F = F & " or (datefrom >= #" & Date.Now.Date.ToString("dd MMM yyyy 00:00", Globalization.CultureInfo.InvariantCulture) & "# and datefrom <= #" & Date.Now.Date.ToString("dd MMM yyyy 23:59:59", Globalization.CultureInfo.InvariantCulture) & "#) "
            End If

            ' The week window runs from just after midnight today to the end of the sixth day
            ' ahead, so it also covers today's arrivals. Future guests start after that same end
            ' point, leaving no gap between the two.
            If ckViewGuestsArrivingWithinWeek.Checked = True Then
                F = F & " or (datefrom > #" & Date.Now.Date.ToString("dd MMM yyyy 00:00:00", Globalization.CultureInfo.InvariantCulture) & "# and datefrom <= #" & DateAdd(DateInterval.Day, 6, Date.Now.Date).ToString("dd MMM yyyy 23:59:59", Globalization.CultureInfo.InvariantCulture) & "#) "
            End If

            If ckViewFutureGuests.Checked = True Then
                F = F & " or datefrom > #" & DateAdd(DateInterval.Day, 6, Date.Now.Date).ToString("dd MMM yyyy 23:59:59", Globalization.CultureInfo.InvariantCulture) & "# "
            End If

            F = F & ")"

            Me.Cursor = Cursors.WaitCursor

            bsBookings.Filter = F

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Status("Error in filter")
        End Try
    End Sub

    Private Sub ckShowComments_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckShowComments.CheckedChanged
        If ckShowComments.Checked = True Then
            GridViewBookings.OptionsView.ShowPreview = True
        Else
            GridViewBookings.OptionsView.ShowPreview = False
        End If
    End Sub

    ''' <summary>
    ''' Needs a current row. The list is reloaded only when the dialog reports success, and the
    ''' dialog is disposed either way.
    ''' </summary>
    Public Sub MoveBooking()
        Dim M As New frmMoveBooking
        M.OldPropertyID = bsBookings.Current("PropertyID")
        M.BookingID = bsBookings.Current("ID")
        M.ShowDialog()
        If M.Successful Then
            RefreshView()
            Status("Booking moved")
        Else
            Status("Booking not moved")
        End If
        M.Dispose()
    End Sub

    Private Sub GridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridViewBookings.PopupMenuShowing
        ' A right-click on a row shows the move menu at the mouse position and suppresses the
        ' grid's own menu. Other menu types are left alone.
        If e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Row Then

            popupMoveBooking.ShowPopup(Cursor.Position)
            e.Allow = False
        End If
    End Sub

    Private Sub mnuCancelMoveBookingPopup_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuCancelMoveBookingPopup.ItemClick
        popupMoveBooking.HidePopup()
    End Sub

    Private Sub mnuMoveBooking_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuMoveBooking.ItemClick
        popupMoveBooking.HidePopup()
        MoveBooking()
    End Sub

    WithEvents F As frmTotalBookingSummary
    ''' <summary>
    ''' Keeps the grid's PoolHeat cell in step with the summary dialog, storing -1 or 0 as the check
    ''' editors expect.
    ''' </summary>
    Public Sub PHChanged(PH As Boolean) Handles F.PoolHeatTickedChanged
        bsBookings.Current("PoolHeat") = If(PH = True, -1, 0)
    End Sub

    Private Sub btnViewRatesAndExtras_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnViewRatesAndExtras.ItemClick
        ShowTotalBookingSummary()
    End Sub
    ''' <summary>
    ''' The dialog is kept in F while it is open, so its pool heat event reaches PHChanged. It is
    ''' disposed once it closes.
    ''' </summary>
    Public Sub ShowTotalBookingSummary()
        If bsBookings.Position >= 0 Then
            F = New frmTotalBookingSummary
            F.BookingID = bsBookings.Current("ID")
            F.ShowDialog()
            F.Dispose()
        End If
    End Sub
    Private Sub mnuBookingActionHistory_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuBookingActionHistory.ItemClick
        If bsBookings.Position >= 0 Then
            Dim A As New frmBookingActions(bsBookings.Current("ID"))
            A.ShowDialog()
            A.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' A missing file leaves the current layout, and a file that fails to load is ignored.
    ''' BeforeLoadLayout can still reject the file by its version.
    ''' </summary>
    Public Sub LoadBookingsListLayout()

        Dim FileName As String = General.ApplicationDataFolder & "MCBookingsListLayout.xml"

        If My.Computer.FileSystem.FileExists(FileName) Then

            Try
                GridViewBookings.RestoreLayoutFromXml(FileName)
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' A failure to write is ignored, so the next load finds either no file or the previous one.
    ''' </summary>
    Public Sub SaveBookingsListLayout()
        Dim FileName As String = General.ApplicationDataFolder & "MCBookingsListLayout.xml"
        Try
            GridViewBookings.SaveLayoutToXml(FileName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuViewInBookingsManager_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuViewInBookingsManager.ItemClick
        GotoBooking()
    End Sub

    ''' <summary>
    ''' After exporting, the file is opened with the program the system associates with .xls. The
    ''' wait panel is hidden even if either step throws.
    ''' </summary>
    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        Dim saveF As New SaveFileDialog
        saveF.Title = "Export to XLS"
        saveF.AddExtension = True
        saveF.DefaultExt = "xls"
        saveF.Filter = "Excel Worksheets (*.xls)|*.xls"

        Dim R As DialogResult = saveF.ShowDialog(Me)

        If R = DialogResult.OK Then
            If saveF.FileName <> "" Then
                ShowPleaseWait("Loading ...")
                Try
                GridViewBookings.ExportToXls(saveF.FileName)
                System.Diagnostics.Process.Start(saveF.FileName)
                Finally
                HidePleaseWait()
                End Try
            End If
        End If
    End Sub

    Private Sub ckIncludeCancelled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckIncludeCancelled.CheckedChanged
        ' The third option of radSearchOnDate can be chosen only while cancelled bookings are
        ' included.
        radSearchOnDate.Properties.Items(2).Enabled = ckIncludeCancelled.Checked
    End Sub

    ''' <summary>
    ''' Walks every row of the first table, including rows the current filter hides. Only rows with
    ''' an empty TaxReportDate that are not type 2 are filled: with DateFrom when radTaxReportDate
    ''' is 0, otherwise with DateTo. The edits stay in dsBookings as changes, which the next
    ''' RefreshView sends through SaveBookingsTOPaid.
    ''' </summary>
    Private Sub btnProcessTaxDate_Click(sender As System.Object, e As System.EventArgs) Handles btnProcessTaxDate.Click

        For Each R As DataRow In dsBookings.Tables(0).Rows

            If R.IsNull("TaxReportDate") = True And R("BookingType") <> 2 Then
                R("TaxReportDate") = If(radTaxReportDate.EditValue = 0, R("DateFrom"), R("DateTo"))
            End If
        Next

        popupSetTaxReportDate.HidePopup()
    End Sub

    ''' <summary>
    ''' Blocks in-place editing on type 2 rows. If reading the focused row's type throws, the error
    ''' is swallowed and editing goes ahead.
    ''' </summary>
    Private Sub GridViewBookings_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewBookings.ShowingEditor
        Try
            If GridViewBookings.GetRowCellValue(GridViewBookings.FocusedRowHandle, "BookingType") = 2 Then e.Cancel = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ckShowOutboundBookings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckShowOutboundBookings.CheckedChanged

    End Sub

    Private Sub ckShowNativeBookings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckShowNativeBookings.CheckedChanged

    End Sub

    Private Sub FilterBookings(sender As System.Object, e As System.EventArgs) Handles ckViewFutureGuests.EditValueChanged, _
        ckViewGuestsArrivingWithinWeek.EditValueChanged, ckViewGuestsArrivingToday.EditValueChanged, _
        ckViewCurrentGuests.EditValueChanged

    End Sub

    Private Sub ckViewPreviousGuests_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckViewPreviousGuests.CheckedChanged

    End Sub

    Private Sub ckShowAgentBookings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckShowAgentBookings.CheckedChanged

    End Sub
End Class
