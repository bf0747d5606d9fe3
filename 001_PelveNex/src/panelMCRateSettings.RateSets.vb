' Manages rate sets and their rate bands for a settings panel, calling the remote service VS with
' the current Username, Password and UserID on every request. GetRateSets loads the set list into
' BSRateSets and selects a set in cmbRateSets, and a change in cmbRateSets moves BSRateSets and
' calls GetRateBands, which reloads dsRateBands into the grid. Adding, editing, deleting and
' copying sets each go through a drop-down popup whose handler calls a public method that posts to
' the service and then refreshes the local data. Unsaved edits in dsRateBands are sent by
' SaveRateBands before a new set or a new band is added. In DemoMode every write method returns
' before contacting the service.
Imports PelveNex.CylavioWS

Partial Public Class panelMCRateSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub GetRateSets()

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The service returns a DataSet and only its first table is bound; Position is 0 or
            ' more only when that table has rows, so an empty list leaves cmbRateSets untouched.
            ' Setting the combo raises cmbRateSets_EditValueChanged when the value differs, which
            ' loads that set's bands.
            dsRateSets = VS.GetRateSets(Username, Password, UserID)
            BSRateSets.DataSource = dsRateSets.Tables(0)

            If BSRateSets.Position >= 0 Then
                cmbRateSets.EditValue = BSRateSets.Current("ID")
            End If

        Catch ex As Exception
            ' The cursor is reset before the dialog so the message is not shown under a wait
            ' cursor; Exit Sub then skips the reset at the end.
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting rate set names: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub SaveRateBands()

        If DemoMode Then Exit Sub

        Try
            ' GetChanges sends only added, modified and deleted rows. An empty result string means
            ' success; any other text is the service's error message.
            If dsRateBands.HasChanges = True Then
                Status("Saving MC Rate Settings")
                Me.Cursor = Cursors.WaitCursor
                Dim result As String = VS.SaveMCRateBands(Username, Password, UserID, dsRateBands.GetChanges)
                Me.Cursor = Cursors.Default
                ' On an empty result the colon-joined Else clears the status and calls
                ' AcceptChanges, so the same edits are not sent again. On an error the rows stay
                ' pending and HasChanges remains True, which btnConfirmAddRateBand_Click checks.
                If result <> "" Then MsgBoxDX("Error saving Rates: " & result, "Error saving rates", MessageBoxButtons.OK, MessageBoxIcon.Information) Else Status("") : dsRateBands.AcceptChanges()
            End If

        Catch ex As Exception
            Status("")
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error saving Rates: " & ex.Message, "Error saving rates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#Region "Add new rates set"

    Private Sub btnCancelAddSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAddSet.Click
        btnNewSet.HideDropDown()
    End Sub

    Private Sub popupAddSet_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupAddSet.Popup
        txtNewSetName.Text = ""
        txtNewSetName.Focus()
        ' The popup is reset on each opening, and the period type and currency default to the
        ' current row of the general rate settings.
        radNewSetDailyWeekly.EditValue = bsGeneralRateSettings.Current("RateSets_DefaultWDM")
        gleCurrencyNew.EditValue = bsGeneralRateSettings.Current("RateSets_DefaultCurrency")
    End Sub

    Private Sub btnAddNewRatesSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewRatesSet.Click
        AddNewRatesSet()
    End Sub

    Public Sub AddNewRatesSet()
        If DemoMode Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Try
            ' The service returns the new set's ID. Only an ID above 0 counts as created;
            ' otherwise nothing is reloaded, no message is shown and the popup stays open.
            Dim ID As Integer = VS.AddRateSet(Username, Password, UserID, txtNewSetName.Text, CInt(radNewSetDailyWeekly.EditValue), CStr(gleCurrencyNew.EditValue))
            If ID > 0 Then
                ' The list is reloaded before the new ID is looked up, because the new row exists
                ' only on the server until then. Selecting it in the combo then loads its bands.
                GetRateSets()
                BSRateSets.Position = BSRateSets.Find("ID", ID)
                cmbRateSets.EditValue = ID
                btnNewSet.HideDropDown()
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error adding new rate set: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Delete rate set"

    Private Sub btnDeleteRateSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRateSet.Click

        ' Position is -1 when there are no sets, so the click does nothing.
        If BSRateSets.Position >= 0 Then
            Dim ID As Integer = CInt(BSRateSets.Current("ID"))
            Dim SetName As String = CStr(BSRateSets.Current("SetName"))
            If MsgBoxDX("Are you sure you want to delete this rate set?" & vbNewLine & vbNewLine & SetName, "Delete Rate Set", MessageBoxButtons.YesNo, MessageBoxIcon.None) = DialogResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            Dim result As String
            Try
                ' An empty result means no property or booking agent uses the set. Any other text
                ' lists the users and is shown in the warning below. An exception here aborts
                ' before anything is deleted.
                result = VS.CheckIfRateSetUsed(Username, Password, UserID, ID)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error deleting rate set: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End Try
            If result = "" Then
                DeleteRateSetConfirmed(ID)
            Else
                Me.Cursor = Cursors.Default
                Dim message As String = "Warning: This rate set is associated with 1 or more properties or Booking Agents." & vbNewLine & vbNewLine
                message &= result & vbNewLine & vbNewLine
                message &= "Are you sure you would like to delete this set of rates?"
                If MsgBoxDX(message, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then DeleteRateSetConfirmed(ID)
            End If

            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Returns an empty string on every path; failures are reported through message boxes, not
    ''' through the return value.
    ''' </summary>
    Public Function DeleteRateSetConfirmed(ByVal RateSetID As Integer) As String

        If DemoMode Then Return ""

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim result As String = VS.DeleteRateSet(Username, Password, UserID, RateSetID)
            If result = "" Then
                GetRateSets()
            Else
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error deleting rate set: " & result, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error deleting rate set: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' Runs after success or failure, reselecting whatever row BSRateSets now holds. With no
        ' sets left, DBNull is assigned, and GetRateBands exits early on that value.
        If BSRateSets.Count > 0 Then cmbRateSets.EditValue = BSRateSets.Current("ID") Else cmbRateSets.EditValue = DBNull.Value

        Me.Cursor = Cursors.Default
        Return ""

    End Function

    Private Sub txtNewSetName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewSetName.KeyPress
        ' ChrW(13) is the Enter key, so pressing Enter in the name box acts like the confirm
        ' button.
        If e.KeyChar = ChrW(13) Then AddNewRatesSet()
    End Sub

    Private Sub btnNewSet_ArrowButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSet.ArrowButtonClick
        txtNewSetName.Focus()
    End Sub

    Private Sub btnNewSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSet.Click
        ' save rate bands of existing set before adding a new one
        SaveRateBands()
        txtNewSetName.Focus()
    End Sub

#End Region

#Region "Rename rate set"

    Private Sub btnCancelRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelRename.Click
        btnRenameSet.HideDropDown()
    End Sub

    Private Sub btnConfirmRenameSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmRenameSet.Click
        RenameRatesSet()
    End Sub

    ''' <summary>
    ''' Saves every editable property of the current set, not only its name.
    ''' </summary>
    Public Sub RenameRatesSet()

        If DemoMode Then Exit Sub

        Try
            Dim ID As Integer = CInt(BSRateSets.Current("ID"))
            Dim SetName As String = txtRenameSet.Text.Trim
            Dim WeeklyDailyMonthly As Integer = CInt(radEditSetDailyWeekly.EditValue)
            Dim IncludesTax As Boolean = ckIncludesTax.Checked
            Dim DaysInMonth As Integer = CInt(txtDaysInMonth.EditValue)
            Dim BasedOnArrivalDateBandOnly As Boolean = ckBasedOnArrivalDateBandOnly.Checked
            ' CombinationMonthlyCalcs is a field, not a local, so it is updated even if the call
            ' later exits or fails.
            CombinationMonthlyCalcs = ckCombinationMonthlyCalcs.Checked
            Dim Currency As String = CStr(gleCurrencyUpdate.EditValue)

            ' A non-positive day count is replaced before sending; for example, 0 entered becomes
            ' 28.
            If DaysInMonth <= 0 Then DaysInMonth = 28

            ' A name that is blank after trimming exits inside the Try, which skips the
            ' HideDropDown at the end, so the popup stays open for correction.
            If SetName = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            Dim result As String = VS.UpdateRateSet(Username, Password, UserID, ID, SetName, DaysInMonth, BasedOnArrivalDateBandOnly, CombinationMonthlyCalcs, CInt(radEditSetDailyWeekly.EditValue), IncludesTax, Currency)
            If result = "" Then
                ' OK, rename in the rate sets data as well, then refresh the layout if weekly/daily was changed...
                For Each r As DataRow In dsRateSets.Tables(0).Rows
                    If r("ID") = ID Then
                        r("SetName") = SetName
                        r("WeeklyDailyMonthly") = WeeklyDailyMonthly
                        r("IncludesTax") = IncludesTax
                        r("DaysInMonth") = DaysInMonth
                        r("BasedOnArrivalDateBandOnly") = BasedOnArrivalDateBandOnly
                        r("CombinationMonthlyCalcs") = CombinationMonthlyCalcs
                        r("Currency") = Currency
                        Exit For
                    End If
                Next
                dsRateSets.AcceptChanges()
            Else
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error renaming rate set:" & result, "Error renaming rate set", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' Called whether or not the update succeeded.
            ShowHideWeeklyDaily()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error renaming rate set: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Me.Cursor = Cursors.Default
        btnRenameSet.HideDropDown()
    End Sub

    Private Sub txtRenameSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRenameSet.KeyPress
        If e.KeyChar = ChrW(13) Then RenameRatesSet()
    End Sub

    Private Sub popupRenameSet_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupRenameSet.Popup
        ' Fills the popup's editors from the current set's row. SelectAll lets typing replace the
        ' old name at once.
        radEditSetDailyWeekly.EditValue = BSRateSets.Current("WeeklyDailyMonthly")
        txtRenameSet.Text = BSRateSets.Current("SetName")
        ckIncludesTax.Checked = BSRateSets.Current("IncludesTax")
        ckBasedOnArrivalDateBandOnly.Checked = BSRateSets.Current("BasedOnArrivalDateBandOnly")
        txtDaysInMonth.EditValue = BSRateSets.Current("DaysInMonth")
        ckCombinationMonthlyCalcs.EditValue = BSRateSets.Current("CombinationMonthlyCalcs")
        gleCurrencyUpdate.EditValue = BSRateSets.Current("Currency")

        txtRenameSet.SelectAll()
        txtRenameSet.Focus()
    End Sub

#End Region

#Region "Copy rates set"

    Private Sub popupCopySet_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupCopySet.Popup
        Me.Cursor = Cursors.WaitCursor
        Dim bs As New BindingSource
        ' A copy of the table is filtered so BSRateSets keeps its own rows and position. For a
        ' current set with ID 5 the filter is "ID<>5", which lists only the other sets.
        bs.DataSource = dsRateSets.Tables(0).Copy
        bs.Filter = "ID<>" & BSRateSets.Current("ID")
        cmbCopyRateSets.Properties.DataSource = bs
        ' With no other set to copy from, the popup closes at once.
        If bs.Count = 0 Then popupCopySet.HidePopup()
        ' 0 means no source chosen, which CopyRateSetBands rejects through its check for values of
        ' 0 or less.
        cmbCopyRateSets.EditValue = 0
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnCancelCopyRateSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelCopyRateSet.Click
        btnCopyRateSetbands.HideDropDown()
    End Sub

    Private Sub btnConfirmCopyRatesSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmCopyRatesSet.Click
        CopyRateSetBands()

    End Sub

    Public Sub CopyRateSetBands()

        If DemoMode Then Exit Sub
        If cmbCopyRateSets.EditValue <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Dim result As String

        Try
            ' The chosen set is the source and the current set is the destination. The
            ' radSelectCopy value is passed to the service as an integer.
            result = VS.CopyRateSetBands(Username, Password, UserID, CInt(cmbCopyRateSets.EditValue), BSRateSets.Current("ID"), CInt(radSelectCopy.EditValue))
            Me.Cursor = Cursors.Default
            If result <> "" Then MsgBoxDX("Error copying rates: " & result, "Error copying rates", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error copying rates: " & ex.Message, "Error copying rates", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Me.Cursor = Cursors.Default
        btnCopyRateSetbands.HideDropDown()

        ' Bands are reloaded after success or a reported error, so the grid shows what the server
        ' now holds.
        GetRateBands()
        Status("Rates copied")

    End Sub

#End Region

#Region "Get rate bands"

    Private Sub cmbRateSets_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRateSets.EditValueChanged

        Try
            ' Find returns -1 when no row has that ID; any exception from the lookup is ignored
            ' and the old position is kept.
            BSRateSets.Position = BSRateSets.Find("ID", cmbRateSets.EditValue)
        Catch ex As Exception

        End Try

        ' Adding a date band is allowed only while a set is current, because the new band is
        ' posted with BSRateSets.Current("ID").
        If BSRateSets.Position >= 0 Then
            btnAddDateBand.Enabled = True
        Else
            btnAddDateBand.Enabled = False
        End If

        ShowHideWeeklyDaily()
        GetRateBands()

    End Sub

    Public Sub GetRateBands()

        ' Both guards stop a load for an empty selection: DBNull when no set exists, or a value of
        ' 0 or less such as the 0 reset in the copy popup.
        If IsDBNull(cmbRateSets.EditValue) Then Exit Sub
        If cmbRateSets.EditValue <= 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim RateSetID As Integer = cmbRateSets.EditValue
        Try
            ' dsRateBands is replaced outright, so unsaved edits in the previous one are dropped.
            ' Callers that must keep them call SaveRateBands first.
            dsRateBands = VS.GetRateBands(Username, Password, UserID, RateSetID)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting rate bands: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        bsRateBands.DataSource = dsRateBands.Tables(0)
        GridRateBands.DataSource = bsRateBands
        ' ValidateDates runs on each newly loaded set of bands before the cursor is reset.
        ValidateDates()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Returns True when the test range clashes with any non-deleted band. Without tables, Exit
    ''' Function returns the default False.
    ''' </summary>
    Public Function CheckClash(ByVal TestDF As Date, ByVal TestDT As Date, ByVal NewRateBand As Boolean) As Boolean

        If dsRateBands.Tables.Count = 0 Then Exit Function

        ' Check existing rate bands
        Try
            Dim ExistingID As Integer = 0
            ' When an existing band is edited, its own ID is excluded so it does not clash with
            ' itself. For a new band, ExistingID stays 0.
            If NewRateBand = False And bsRateBands.Position >= 0 Then ExistingID = CInt(bsRateBands.Current("ID"))
            For Each r As DataRow In dsRateBands.Tables(0).Rows
                ' Deleted rows are skipped, because reading their fields throws.
                If r.RowState <> DataRowState.Deleted AndAlso ExistingID <> r("ID") Then
                    Dim DF As Date = r("DateFrom")
                    Dim DT As Date = r("DateTo")
                    If DateClash(DF, DT, TestDF, TestDT, enumDateBandType.Rate) Then Return True
                End If
            Next
            Return False
        Catch ex As Exception
            ' Any error is rethrown with a prefix, so callers must handle it rather than treating
            ' it as no clash.
            Throw New Exception("Error validating rate bands: " & ex.Message)
        End Try

    End Function

#End Region

#Region "Add rate band"

    ''' <summary>
    ''' Suggests the start date of the next band: the day after the latest DateTo among non-deleted
    ''' bands, for example 30 June becomes 1 July. With no rows it is today, and if every row is
    ''' deleted it is the day after the starting value.
    ''' </summary>
    Public Function GetLatestDateBand() As Date
        If dsRateBands.Tables.Count = 0 Then Return Now.Date
        If dsRateBands.Tables(0).Rows.Count = 0 Then Return Now.Date
        Dim MaxBandDate As Date = "1 Jan 2000"
        For Each r As DataRow In dsRateBands.Tables(0).Rows
            If r.RowState <> DataRowState.Deleted AndAlso r("DateTo") > MaxBandDate Then MaxBandDate = r("DateTo")
        Next
        ' The time part is removed before adding a day, so the result is always midnight.
        MaxBandDate = MaxBandDate.Date
        MaxBandDate = DateAdd(DateInterval.Day, 1, MaxBandDate)
        Return MaxBandDate
    End Function

    Private Sub btnCancelAddRateBand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAddRateBand.Click
        ' Cancelling swaps the add-band group back for the date band panel.
        grpAddRateBand.Visible = False
        pnlDateBand.Visible = True
    End Sub

    Private Sub btnConfirmAddRateBand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmAddRateBand.Click

        If DemoMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        SaveRateBands()
        ' If saving failed, edits are still pending. The add is abandoned because the reload after
        ' adding would replace dsRateBands and lose them.
        If dsRateBands.HasChanges Then Me.Cursor = Cursors.Default : Exit Sub

        Dim RateBandID As Integer
        Try
            ' Dates are reduced to their date part and passed through
            ' ConvertDateKindToUnspecified. Val gives 0 for weekly or monthly text with no leading
            ' number, while CDec and CInt throw on invalid values, which the Catch reports.
            RateBandID = VS.AddRateBand(Username, Password, UserID, BSRateSets.Current("ID"), ConvertDateKindToUnspecified(dteFromDate.DateTime.Date), ConvertDateKindToUnspecified(dteToDate.DateTime.Date), Val(txtWeeklyPrice.Text), CDec(txtDailyPrice.EditValue), Val(txtMonthlyPrice.Text), CDec(txtFloorPrice.EditValue), CInt(txtMinNights.EditValue))
            ' Only an ID above 0 counts as added. The group stays open on failure so the entries
            ' can be corrected.
            If RateBandID > 0 Then
                GetRateBands()
                Status("Rate band added")
                grpAddRateBand.Visible = False
                pnlDateBand.Visible = True
            Else
                MsgBoxDX("Error adding rate band.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error adding rate band: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Me.Cursor = Cursors.Default

    End Sub

#End Region

End Class
