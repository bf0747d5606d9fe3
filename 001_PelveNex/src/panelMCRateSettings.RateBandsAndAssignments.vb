' Manages the rate-band part of the monthly-rate settings panel: date bands are checked for
' overlaps and ordering, gaps between consecutive bands are flagged in a MissingBand column, and
' the grid and the add-band inputs show only the price fields that fit the current rate set's
' weekly, daily or monthly mode. Deleting a band and importing rates both run SaveRateBands first
' and stop if unsaved band changes remain. Property-to-rate-set assignments and general rate
' settings are loaded into DataSets. Only their pending changes are sent on save, and changes are
' accepted only when the call returns an empty string. A weekday bitmask is turned into short
' display text for the arrival and departure day choosers.
Imports PelveNex.General

Partial Public Class panelMCRateSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Enumerations "

    ''' <summary>
    ''' Each day is one bit, so a set of allowed days is the sum of its flags: Saturday plus Sunday
    ''' is 96, Monday to Friday is 31 and all seven days is 127, which are the values CreateWeekDays
    ''' names specially.
    ''' </summary>
    <Flags()> Private Enum WeekDays
        None = 0
        Monday = 1
        Tuesday = 2
        Wednesday = 4
        Thursday = 8
        Friday = 16
        Saturday = 32
        Sunday = 64
    End Enum

#End Region

    ''' <summary>
    ''' Checks the add-band date pickers, turns the confirm button on or off, and then recomputes
    ''' the MissingBand flag on every non-deleted band row. It does nothing until the rate-band
    ''' DataSet holds at least one table.
    ''' </summary>
    Public Sub ValidateDates()
        If dsRateBands.Tables.Count > 0 Then
            Dim blnErrors As Boolean = False

            ' End Date must be AFTER start date
            If dteToDate.EditValue <= dteFromDate.EditValue Then
                dteToDate.ErrorText = "Date must be later than 'From Date'"
                blnErrors = True
            Else
                dteToDate.ErrorText = ""
                blnErrors = False
            End If

            ' The clash check runs only once the end date is after the start date. When the dates
            ' are out of order, the From picker keeps whatever error text it had before.
            If Not blnErrors Then
                ' Start Date cannot clash with any other date band (except current band)
                If CheckClash(dteFromDate.EditValue, dteToDate.EditValue, True) Then
                    dteFromDate.ErrorText = "This date range clashes with an existing date range"
                    blnErrors = True
                Else
                    dteFromDate.ErrorText = ""
                    blnErrors = False
                End If
            End If

            If blnErrors Then
                btnConfirmAddRateBand.Enabled = False
            Else
                btnConfirmAddRateBand.Enabled = True
            End If

            ' Check for missing bands
            Dim drBands As List(Of DataRow) = dsRateBands.Tables(0).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToList
            Dim intCount As Integer = drBands.Count
            Dim dtDateToTemp As Date
            Dim dtDateFromTemp As Date
            ' Each band is compared with the next one in table order, so the gap flag is only
            ' meaningful when rows are held in DateFrom order. The last row has no successor and
            ' is always cleared.
            For i As Integer = 0 To intCount - 1
                Dim dr As DataRow = drBands(i)
                If i = intCount - 1 Then
                    ' Last row, just clear any missing band field
                    dr("MissingBand") = 0
                    Exit For
                End If

                dtDateToTemp = dr("DateTo")
                dtDateToTemp = dtDateToTemp.Date
                dtDateFromTemp = drBands(i + 1)("DateFrom")
                dtDateFromTemp = dtDateFromTemp.Date

                ' Times are stripped, and a gap means the next band starts more than one day after
                ' this band ends. For example, a band ending 10 Jan followed by one starting 12
                ' Jan is flagged -1 because 12 Jan is later than 11 Jan, while a following start
                ' of 11 Jan gives 0.
                If dtDateFromTemp > DateAdd(DateInterval.Day, 1, dtDateToTemp) Then
                    ' gap
                    dr("MissingBand") = -1
                Else
                    dr("MissingBand") = 0
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Validation is skipped while ApplicationLoading is set, so values assigned during startup do
    ''' not raise errors.
    ''' </summary>
    Private Sub dteToDate_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dteToDate.EditValueChanged
        If Not ApplicationLoading Then
            ValidateDates()
        End If
    End Sub

    Private Sub dteFromDate_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dteFromDate.EditValueChanged
        ' Keeps the To picker from going below the day after From; with From at 3 Mar, the
        ' earliest allowed To is 4 Mar.
        dteToDate.Properties.MinValue = DateAdd(DateInterval.Day, 1, dteFromDate.DateTime.Date)
        If Not ApplicationLoading Then
            ValidateDates()
        End If
    End Sub

    ''' <summary>
    ''' Pending band edits are saved first. If changes still remain afterwards (the save failed) and
    ''' demo mode is off, the delete is abandoned so unsaved work is not lost when the list reloads.
    ''' </summary>
    Private Sub btnDeleteRateBand_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteRateBand.Click
        ' Save any unsaved rate bands changes first
        SaveRateBands()
        If dsRateBands.HasChanges And Not DemoMode Then Exit Sub

        ' Now delete the band
        DeleteRateBand()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the current band by its ID through the remote call, and
    ''' reloads the bands. A non-empty returned string is treated as an error message, and the
    ''' reload happens whether or not the delete succeeded.
    ''' </summary>
    Public Sub DeleteRateBand()
        ' Delete a rate band
        If bsRateBands.Position >= 0 Then
            If MsgBoxDX("Are you sure you would like to delete this rate band?", "Delete Rate Band", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Cursor = Cursors.WaitCursor
                Try
                    Dim result As String = VS.DeleteRateBand(Username, Password, UserID, bsRateBands.Current("ID"))
                    Cursor = Cursors.Default
                    If result <> "" Then
                        MsgBoxDX("Error deleting rate band: " & result, "Error deleting rate band", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    ' refresh the data
                    GetRateBands()

                Catch ex As Exception
                    Cursor = Cursors.Default
                    MsgBoxDX("Error deleting rate band: " & ex.Message, "Error deleting rate band", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
    End Sub

    Private Sub GridViewRateBands_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridViewRateBands.InvalidRowException
    End Sub

    ''' <summary>
    ''' Checks a grid row before it is committed. Both failures can apply to the same row, so their
    ''' messages are concatenated into e.ErrorText and per-column errors are set on the grid.
    ''' </summary>
    Private Sub GridViewRateBands_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewRateBands.ValidateRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim columnDateFrom As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("DateFrom")
        Dim columnDateTo As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("DateTo")

        Dim dtDateFrom As Date = view.GetRowCellValue(e.RowHandle, columnDateFrom)
        Dim dtDateTo As Date = view.GetRowCellValue(e.RowHandle, columnDateTo)

        e.ErrorText = ""

        ' Ensure rate band does not clash with any other rate bands

        If CheckClash(dtDateFrom, dtDateTo, False) Then
            e.Valid = False
            e.ErrorText = "This date range overlaps another date range" & vbCrLf
            view.SetColumnError(Nothing, "This date range overlaps another date range")
            view.SetColumnError(columnDateFrom, "This date range overlaps another date range")
            view.SetColumnError(columnDateTo, "This date range overlaps another date range")
        End If


        If dtDateFrom >= dtDateTo Then
            e.Valid = False
            e.ErrorText &= "'Date To' must be greater than 'Date From'"
            view.SetColumnError(columnDateFrom, "The value must be less than Date To")
            view.SetColumnError(columnDateTo, "The value must be greater than Date From")
        End If

        ' Refreshes the gap flags and the add-band controls after each grid row edit.
        ValidateDates()

    End Sub

    Private Sub panelMCRateSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Create CheckEdit Repository Item.
        Dim editCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(GridRateBands.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
        editCheck.PictureChecked = My.Resources.navArrowDown16
        editCheck.PictureUnchecked = My.Resources.navBlank16
        editCheck.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        editCheck.ValueChecked = -1
        editCheck.ValueUnchecked = 0

        ' Associate this repository item with the "MissingBand" column.
        GridViewRateBands.Columns("MissingBand").ColumnEdit = editCheck

        pnlRateSets.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Switching tabs reloads the assignments when their tab is about to open, and saves the
    ''' general settings when leaving their tab.
    ''' </summary>
    Private Sub tabQuoteSettings_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabQuoteSettings.SelectedPageChanging
        ' refresh assignments if you go to this tab
        If e.Page.Name = "tabAssignSets" Then
            GetPropertyRatesAssignment()
        End If

        If e.PrevPage Is tbGeneralRateSettings Then
            SaveGeneralRateSettings()
        End If

    End Sub

    ''' <summary>
    ''' Rebinds the assignments grid to a freshly fetched DataSet each time. The rate-set chooser is
    ''' given a copy of the rate-sets table, so its list is separate from the table behind the
    ''' rate-set grid.
    ''' </summary>
    Public Sub GetPropertyRatesAssignment()
        Cursor = Cursors.WaitCursor
        Try
            dsPropertyRatesAssignment = VS.GetMCPropertyRatesAssignment(Username, Password, UserID)


            bsPropertyRatesAssignment.DataSource = dsPropertyRatesAssignment.Tables(0)
            gridPropertyRateAssignments.DataSource = bsPropertyRatesAssignment
            cmbRateSetChooser.DataSource = dsRateSets.Tables(0).Copy

            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting property rates assignment.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sends only the changed rows. AcceptChanges runs only when the call returns an empty string,
    ''' so after a failed save the changes stay pending and are sent again on the next save.
    ''' </summary>
    Public Sub SavePropertyRatesAssignment()
        If ApplicationLoading Or DemoMode = True Then Exit Sub
        If dsPropertyRatesAssignment.HasChanges Then
            Status("Saving property rates assignments")
            Cursor = Cursors.WaitCursor
            Try

                Dim result As String = VS.SaveMCPropertyRatesAssignments(Username, Password, UserID, dsPropertyRatesAssignment.GetChanges)
                Cursor = Cursors.Default
                Status("")
                If result = "" Then
                    dsPropertyRatesAssignment.AcceptChanges()
                Else
                    MsgBoxDX("Error saving property rates assignment:" & result, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                Status("")
                MsgBoxDX("Error saving property rates assignment: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Saves band edits first and stops in demo mode or when unsaved band changes remain. After the
    ''' user confirms and the conversion returns an empty string, rate sets are reloaded before
    ''' bands.
    ''' </summary>
    Private Sub btnImportRates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImportRates.Click
        SaveRateBands()
        If DemoMode = True Or dsRateBands.HasChanges Then Exit Sub
        Try
            If MsgBoxDX("You should usually only run this command once. You can use this if you have not yet assigned some properties to a rate set, and if you want to bring in rates from the Owner Defined Rate Bands." & vbCrLf &
             vbCrLf &
             "You should also use this if you have been using a version of Property Manager prior to 2.46 and had already entered rates for 1 or more properties. This will save you from having to enter the rates again." & vbCrLf & vbCrLf &
             "Would you like to proceed?", "Import Owner Rates", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            Cursor = Cursors.WaitCursor
            Dim result As String = VS.MCConvertOldRateBands(Username, Password, UserID)
            Cursor = Cursors.Default
            If result = "" Then
                GetRateSets()
                GetRateBands()

                Status("Rates Imported")
            Else
                MsgBoxDX("Error converting rates: " & result, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error converting rates: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnRenameSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRenameSet.Click
        SaveRateBands()

    End Sub

    Private Sub btnCopyRateSetbands_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyRateSetbands.Click
        SaveRateBands()
    End Sub

    ''' <summary>
    ''' With no current rate set (Position -1), the set-level buttons are disabled. Otherwise
    ''' CombinationMonthlyCalcs is taken from the selected set before ShowHideWeeklyDaily reads it.
    ''' </summary>
    Private Sub BSRateSets_PositionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSRateSets.PositionChanged
        If BSRateSets.Position >= 0 Then

            btnRenameSet.Enabled = True
            btnDeleteRateSet.Enabled = True
            btnCopyRateSetbands.Enabled = True
            CombinationMonthlyCalcs = BSRateSets.Current("CombinationMonthlyCalcs")
            ShowHideWeeklyDaily()
        Else

            btnRenameSet.Enabled = False
            btnDeleteRateSet.Enabled = False
            btnCopyRateSetbands.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Picks which rate columns the band grid shows from the current set's WeeklyDailyMonthly code:
    ''' 0 is weekly, 1 is daily and 2 is monthly. In monthly mode, CombinationMonthlyCalcs decides
    ''' whether all three rates show or only the monthly one. Any other code leaves the columns as
    ''' they were.
    ''' </summary>
    Public Sub ShowHideWeeklyDaily()

        ' Show Prices used based on settings
        If BSRateSets.Position >= 0 Then
            Select Case BSRateSets.Current("WeeklyDailyMonthly")
                Case 0 ' Weekly
                    colWeeklyRate.Visible = True
                    colDailyRate.Visible = False
                    colMonthlyRate.Visible = False
                    lblDailyWeekly.Text = "Weekly Rates"
                    colDateFrom.VisibleIndex = 0
                    colDateTo.VisibleIndex = 1
                    colSeason.VisibleIndex = 2
                    colWeeklyRate.VisibleIndex = 3
                    colFloorRate.VisibleIndex = 4
                    colMinNightsStay.VisibleIndex = 5
                    colMissingBand.VisibleIndex = 56
                Case 1 ' Daily
                    colWeeklyRate.Visible = False
                    colDailyRate.Visible = True
                    colMonthlyRate.Visible = False
                    lblDailyWeekly.Text = "Daily Rates"
                    colDateFrom.VisibleIndex = 0
                    colDateTo.VisibleIndex = 1
                    colSeason.VisibleIndex = 2
                    colDailyRate.VisibleIndex = 3
                    colFloorRate.VisibleIndex = 4
                    colMinNightsStay.VisibleIndex = 5
                    colMissingBand.VisibleIndex = 6
                Case 2 ' Monthly
                    If CombinationMonthlyCalcs Then
                        ' show all rates
                        colWeeklyRate.Visible = True
                        colDailyRate.Visible = True
                        colMonthlyRate.Visible = True

                        lblDailyWeekly.Text = "Combined Rates"
                        colDateFrom.VisibleIndex = 0
                        colDateTo.VisibleIndex = 1
                        colSeason.VisibleIndex = 2
                        colDailyRate.VisibleIndex = 3
                        colWeeklyRate.VisibleIndex = 4
                        colMonthlyRate.VisibleIndex = 5
                        colFloorRate.VisibleIndex = 6
                        colMinNightsStay.VisibleIndex = 7
                        colMissingBand.VisibleIndex = 8

                    Else
                        colWeeklyRate.Visible = False
                        colDailyRate.Visible = False
                        colMonthlyRate.Visible = True
                        lblDailyWeekly.Text = "Monthly Rates"
                        colDateFrom.VisibleIndex = 0
                        colDateTo.VisibleIndex = 1
                        colSeason.VisibleIndex = 2
                        colMonthlyRate.VisibleIndex = 3
                        colFloorRate.VisibleIndex = 4
                        colMinNightsStay.VisibleIndex = 5
                        colMissingBand.VisibleIndex = 6
                    End If
            End Select
        End If
    End Sub

    Private Sub bsRateBands_CurrentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bsRateBands.CurrentChanged
        If bsRateBands.Position >= 0 Then
            btnDeleteRateBand.Enabled = True
        Else
            btnDeleteRateBand.Enabled = False
        End If
    End Sub

    Private Sub btnAddRateBand_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Prepares the add-band panel. Setting From first fires its change handler, which raises To's
    ''' minimum before To is set seven days later. For example, From 1 Jun gives To 8 Jun. Both
    ''' assignments re-run ValidateDates unless the application is loading.
    ''' </summary>
    Private Sub btnAddDateBand_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddDateBand.Click
        ' Let's get a latest date band (aligned with DY or any previous existing band)
        dteFromDate.EditValue = GetLatestDateBand()
        dteToDate.EditValue = DateAdd(DateInterval.Day, 7, CDate(dteFromDate.EditValue))
        pnlDateBand.Visible = False
        ' Minimum nights defaults to the general settings value, so general settings must already
        ' be loaded and positioned.
        txtMinNights.Text = bsGeneralRateSettings.Current("RateSets_DefaultMinNights")
        ' Show right price box
        Select Case BSRateSets.Current("WeeklyDailyMonthly")
            Case 0 ' Weekly
                lblDailyRate.Visible = False
                txtDailyPrice.Visible = False
                lblMonthlyRate.Visible = False
                txtMonthlyPrice.Visible = False
                lblWeeklyRate.Visible = True
                txtWeeklyPrice.Visible = True
                txtWeeklyPrice.SelectAll()
                txtWeeklyPrice.Focus()
            Case 1 ' Daily
                lblDailyRate.Visible = True
                txtDailyPrice.Visible = True
                lblMonthlyRate.Visible = False
                txtMonthlyPrice.Visible = False
                lblWeeklyRate.Visible = False
                txtWeeklyPrice.Visible = False
                txtDailyPrice.SelectAll()
                txtDailyPrice.Focus()
            Case 2 ' Monthly
                If CombinationMonthlyCalcs Then
                    lblDailyRate.Visible = True
                    txtDailyPrice.Visible = True
                    lblMonthlyRate.Visible = True
                    txtMonthlyPrice.Visible = True
                    lblWeeklyRate.Visible = True
                    txtWeeklyPrice.Visible = True
                    txtMonthlyPrice.SelectAll()
                    txtMonthlyPrice.Focus()
                Else
                    lblDailyRate.Visible = False
                    txtDailyPrice.Visible = False
                    lblMonthlyRate.Visible = True
                    txtMonthlyPrice.Visible = True
                    lblWeeklyRate.Visible = False
                    txtWeeklyPrice.Visible = False
                    txtMonthlyPrice.SelectAll()
                    txtMonthlyPrice.Focus()
                End If
        End Select


        grpAddRateBand.Visible = True

    End Sub

    Private Sub btnPrintRateAssignments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintRateAssignments.Click
        gridPropertyRateAssignments.ShowRibbonPrintPreview()
    End Sub

    Private Sub popupRenameSet_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles popupRenameSet.Paint

    End Sub
    Private Sub ckIncludesTax_CheckedChanged(sender As Object, e As EventArgs) Handles ckIncludesTax.CheckedChanged
        ' Copies the check box state into IncludesTax each time it changes.
        IncludesTax = ckIncludesTax.Checked
    End Sub


    Private Sub cmbArrivalDays_CustomDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles cmbArrivalDepartureDays.CustomDisplayText
        ' Arrival Days
        e.DisplayText = CreateWeekDays(e.Value)

    End Sub

    Private Sub cmbRateSets_DefaultArrivalDays_CustomDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles cmbRateSets_DefaultArrivalDays.CustomDisplayText
        ' Arrival Days
        e.DisplayText = CreateWeekDays(e.Value)

    End Sub

    Private Sub cmbRateSets_DefaultDepartureDays_CustomDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles cmbRateSets_DefaultDepartureDays.CustomDisplayText
        ' Departure Days. 
        e.DisplayText = CreateWeekDays(e.Value)

    End Sub

    ''' <summary>
    ''' Turns a weekday bitmask into display text. 0, 127, 96 and 31 get words. Any other value gets
    ''' seven characters, Monday to Sunday, with the day's letter when its bit is set and a dash
    ''' otherwise. For example, 5 (Monday 1 + Wednesday 4) gives M-W----.
    ''' </summary>
    Public Function CreateWeekDays(ByVal DayNumber As Integer) As String
        Dim strWDs As String = ""
        If DayNumber = 0 Then
            strWDs = "None"
        ElseIf DayNumber = 127 Then
            ' All days
            strWDs = "Any day"
        ElseIf DayNumber = 96 Then
            ' weekends
            strWDs = "Weekends"
        ElseIf DayNumber = 31 Then
            ' weekdays
            strWDs = "Weekdays"
        Else
            ' And on the integer masks out one bit, and a non-zero result counts as True in the
            ' If.
            If DayNumber And WeekDays.Monday Then
                strWDs = "M"
            Else
                strWDs = "-"
            End If
            If DayNumber And WeekDays.Tuesday Then
                strWDs &= "T"
            Else
                strWDs &= "-"
            End If
            If DayNumber And WeekDays.Wednesday Then
                strWDs &= "W"
            Else
                strWDs &= "-"
            End If
            If DayNumber And WeekDays.Thursday Then
                strWDs &= "T"
            Else
                strWDs &= "-"
            End If
            If DayNumber And WeekDays.Friday Then
                strWDs &= "F"
            Else
                strWDs &= "-"
            End If
            If DayNumber And WeekDays.Saturday Then
                strWDs &= "S"
            Else
                strWDs &= "-"
            End If
            If DayNumber And WeekDays.Sunday Then
                strWDs &= "S"
            Else
                strWDs &= "-"
            End If
        End If
        Return strWDs
    End Function


    ''' <summary>
    ''' Fetches the general settings and points the binding source at the new table. Because the
    ''' control bindings go through the binding source, they follow the new data without being added
    ''' again.
    ''' </summary>
    Public Sub GetGeneralRateSettings()
        Try
            Cursor = Cursors.WaitCursor
            Status("Getting General Rate Settings")
            dsGeneralRateSettings = VS.GetGeneralRateSettings(Username, Password, UserID)

            bsGeneralRateSettings.DataSource = dsGeneralRateSettings.Tables(0)
            BindGeneralRateSettings()
            Cursor = Cursors.Default
            Status("")

        Catch ex As Exception
            Status("")
            Cursor = Cursors.Default
            MsgBoxDX("Error getting General Rate Settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    ''' <summary>
    ''' The Static flag makes the bindings get added only once. Adding a second binding for the same
    ''' control property would throw, and repeated loads reach here through GetGeneralRateSettings.
    ''' </summary>
    Public Sub BindGeneralRateSettings()
        Static hasrun As Boolean = False
        If hasrun Then Exit Sub

        txtRateSets_DaysInMonth.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_DaysInMonth")
        ckRateSets_BasedOnArrivalDateBandOnly.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_BasedOnArrivalDateBandOnly")
        ckRateSets_CombinationMonthlyCalcs.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_CombinationMonthlyCalcs")
        radRateSets_DefaultWDM.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_DefaultWDM")
        cmbRateSets_DefaultArrivalDays.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_DefaultArrivalDays")
        cmbRateSets_DefaultDepartureDays.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_DefaultDepartureDays")
        txtRateSets_DefaultMinNights.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_DefaultMinNights")
        gleCurrencyDefault.DataBindings.Add("EditValue", bsGeneralRateSettings, "RateSets_DefaultCurrency")
        hasrun = True
    End Sub
    Public Sub SaveGeneralRateSettings()
        If DemoMode = True Then Exit Sub
        Try

            ' EndEdit pushes any value still being edited in a bound control into the row, so
            ' HasChanges sees it.
            bsGeneralRateSettings.EndEdit()
            If dsGeneralRateSettings.HasChanges Then
                Cursor = Cursors.WaitCursor
                Status("Saving General Rate Settings")
                ' Only changed rows are sent, and they are accepted only on an empty result, so a
                ' failed save stays pending for the next attempt.
                Dim result As String = VS.SaveGeneralRateSettings(Username, Password, UserID, dsGeneralRateSettings.GetChanges)
                Status("")
                Cursor = Cursors.Default
                If result = "" Then
                    dsGeneralRateSettings.AcceptChanges()
                Else
                    MsgBoxDX("Error saving General Rate Settings", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            Status("")
            MsgBoxDX("Error saving General Rate Settings: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub radEditSetDailyWeekly_EditValueChanged(sender As Object, e As EventArgs) Handles radEditSetDailyWeekly.EditValueChanged
        ' Code 2 is the monthly mode, so the monthly options are usable only when monthly is
        ' chosen.
        If radEditSetDailyWeekly.EditValue = 2 Then
            pnlMonthlyOptions.Enabled = True
        Else
            pnlMonthlyOptions.Enabled = False
        End If
    End Sub

    Private Sub gleCurrencyNew_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gleCurrencyNew.QueryPopUp
        GetDefaultCurrencies()
    End Sub

    ''' <summary>
    ''' Loads the currency list once and gives the same table to all three currency lookups. The
    ''' loaded flag is set only after success, so a failed load is retried the next time any of them
    ''' opens.
    ''' </summary>
    Public Sub GetDefaultCurrencies()
        Try
            If LoadedCurrencyChoosers Then Exit Sub


            Cursor = Cursors.WaitCursor
            Dim dsCurr As DataSet = VS.GetCurrencyList
            gleCurrencyNew.Properties.DataSource = dsCurr.Tables(0)
            gleCurrencyUpdate.Properties.DataSource = dsCurr.Tables(0)
            gleCurrencyDefault.Properties.DataSource = dsCurr.Tables(0)
            Cursor = Cursors.Default
            LoadedCurrencyChoosers = True
        Catch ex As Exception
            MsgBoxDX("Error getting currencies: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub gleCurrencyUpdate_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gleCurrencyUpdate.QueryPopUp
        GetDefaultCurrencies()
    End Sub

    Private Sub gleCurrencyDefault_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gleCurrencyDefault.QueryPopUp
        GetDefaultCurrencies()
    End Sub
End Class
