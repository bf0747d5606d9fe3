' Loads a property's rate bands from a web service into a DataSet, binds its "rates" table through
' a BindingSource to a DevExpress grid, and sends only the changed rows back when saving. Users
' add, delete and edit bands in the grid. Row validation rejects a band whose end is not after its
' start or whose two currency rates are both zero. CheckClash sets the clash column to -1 on each
' pair of unexpired bands whose periods overlap, and the check editor built on load shows that as
' an overlap icon.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class RatesPanel

    ''' <summary>
    ''' LoadRates replaces this whole DataSet, and every other method reads its "rates" table, so
    ''' those methods rely on LoadRates having run first.
    ''' </summary>
    Dim dsRates As New DataSet

    Sub CheckClash()
        frmCylavio.SaveAllSettings()

        ' First pass clears old flags. A null clash becomes 0, and a -1 on an unexpired band
        ' becomes 0 so the pairwise pass can set it again. Expired bands keep whatever flag they
        ' had. Deleted rows are skipped because reading their fields throws.
        For Each dtrClash As DataRow In dsRates.Tables("rates").Rows 'loop to reset all clash values
            If dtrClash.RowState = DataRowState.Deleted Then Continue For
            If dtrClash("clash") Is DBNull.Value Then
                dtrClash("clash") = 0
            Else
                If dtrClash("dateto") > Now.Date And dtrClash("clash") = -1 Then
                    dtrClash("clash") = 0
                End If
            End If
        Next
        ' Each row is compared only with the rows after it, so each pair is checked once; four
        ' unexpired bands give six comparisons.
        For iClash As Integer = 0 To dsRates.Tables("rates").Rows.Count - 1 'loop through each rates row
            Dim dtrClash As DataRow = dsRates.Tables("rates").Rows(iClash)
            ' A band whose dateto is today or earlier counts as expired and is never flagged.
            If dtrClash.RowState <> DataRowState.Deleted AndAlso dtrClash("dateto") > Now.Date Then 'ignore if the rate period has expired
                Dim dClashStart As Date = dtrClash("datefrom")
                Dim dClashEnd As Date = dtrClash("dateto")
                For iRateBand As Integer = iClash + 1 To dsRates.Tables("rates").Rows.Count - 1 'now compare this rate period with all others
                    Dim drtRateBand As DataRow = dsRates.Tables("rates").Rows(iRateBand)
                    If drtRateBand.RowState <> DataRowState.Deleted AndAlso drtRateBand("dateto") > Now.Date Then 'ignore if the rate period has expired
                        Dim dRateBandStart As Date = drtRateBand("datefrom")
                        Dim dRateBandEnd As Date = drtRateBand("dateto")

                        ' General.DateClash decides what counts as an overlap for the Rate band
                        ' type. Both rows of a clashing pair are flagged, so a row can be marked
                        ' by several partners.
                        If General.DateClash(dClashStart, dClashEnd, dRateBandStart, dRateBandEnd, General.enumDateBandType.Rate) Then 'oh dear, these dates clash!
                            dtrClash("clash") = -1
                            drtRateBand("clash") = -1
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub testControl_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Maps -1 to checked and 0 to unchecked, the same values CheckClash writes, so a clashing
        ' row shows the overlap picture.
        Dim riCheckEdit As RepositoryItemCheckEdit = TryCast(RatesGrid.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)
        riCheckEdit.PictureChecked = My.Resources.navBookingOverlap16
        riCheckEdit.PictureUnchecked = My.Resources.navBlank16
        riCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style15
        riCheckEdit.ValueChecked = -1
        riCheckEdit.ValueUnchecked = 0
        GridView1.Columns("Clash").ColumnEdit = riCheckEdit
    End Sub

    Sub LoadRates()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The service returns a new DataSet, so the BindingSource and grid are bound again;
            ' otherwise they would still show the previous table.
            dsRates = VS.WEBGetRates(General.PropertyID, Username, Password, General.OwnerUserID, General.UserID)
            BSRates.DataSource = dsRates.Tables("rates")
            RatesGrid.DataSource = BSRates

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting owner rates: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub SaveRates()
        Try
            If dsRates.HasChanges Then
                Me.Cursor = Cursors.WaitCursor
                Status("Saving Owner Rates")
                ' Only added, modified and deleted rows go to the service, and only when
                ' HasChanges reports something pending.
                Dim bSaved As Boolean = VS.WEBSaveRates(dsRates.GetChanges(), PropertyID, UserID, OwnerUserID, Username, Password)
                Me.Cursor = Cursors.Default
                Status("")
                If bSaved Then
                    ' Accepting after a successful save clears the row states so the same edits
                    ' are not sent again. On failure the changes stay pending for a later attempt.
                    dsRates.AcceptChanges()
                Else
                    MsgBoxDX("Error saving owner rates: WEBSaveRates", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Status("")
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error saving owner rates: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub DeleteRateBand()
        If XtraMessageBox.Show("Are you sure you want to delete this rate band?", "Delete Rate Band", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Through the BindingSource's view, a row that came from the service is marked Deleted
            ' rather than dropped. This is why the loops here skip Deleted rows, and it lets
            ' SaveRates send the deletion.
            BSRates.RemoveCurrent()
        End If
    End Sub

    Sub AddNewRateBand()
        Dim dteToDate As Date
        ' dteToDate starts at Date.MinValue, so the loop ends on the latest dateto among rows not
        ' deleted.
        If dsRates.Tables("rates").Rows.Count > 0 Then  'work out the last date the owner paid rent to
            For Each dtrDate As DataRow In dsRates.Tables("rates").Rows
                If dtrDate.RowState <> DataRowState.Deleted AndAlso dtrDate("dateto") > dteToDate Then
                    dteToDate = dtrDate("dateto")
                End If
            Next
        Else
            dteToDate = DateTime.Now
        End If
        ' The new band starts the day after that latest end and lasts seven days. If the last band
        ' ends on day D, the new one runs from D+1 to D+8, with both rates and the clash flag at
        ' 0.
        dteToDate = DateAdd(DateInterval.Day, 1, dteToDate)
        Dim dtrNewRate As DataRow = dsRates.Tables("rates").NewRow
        dtrNewRate("datefrom") = dteToDate
        dtrNewRate("dateto") = DateAdd(DateInterval.Day, 7, dteToDate)
        dtrNewRate("usrate") = 0
        dtrNewRate("ukrate") = 0
        dtrNewRate("clash") = 0
        dsRates.Tables("rates").Rows.Add(dtrNewRate)
    End Sub

    ''' <summary>
    ''' Both checks run on every row, so when both fail the second ErrorText replaces the first. The
    ''' column errors from both checks remain.
    ''' </summary>
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim View As ColumnView
        View = sender
        Dim DateFromColumn As DevExpress.XtraGrid.Columns.GridColumn
        Dim DateToColumn As DevExpress.XtraGrid.Columns.GridColumn
        Dim ukrateColumn As DevExpress.XtraGrid.Columns.GridColumn
        Dim usrateColumn As DevExpress.XtraGrid.Columns.GridColumn

        DateFromColumn = View.Columns("DateFrom")
        DateToColumn = View.Columns("DateTo")
        ukrateColumn = View.Columns("UKRate")
        usrateColumn = View.Columns("USRate")

        Dim startDate As Date = View.GetRowCellValue(e.RowHandle, DateFromColumn)
        Dim endDate As Date = View.GetRowCellValue(e.RowHandle, DateToColumn)

        ' Validate the "Start Date" cell. 
        If DateTime.Compare(startDate, endDate) >= 0 Then
            ' Compare returning zero also fails, so a band whose end equals its start is rejected.
            e.ErrorText = "End Date must be later than Start Date"
            e.Valid = False
            ' Apply formatting to the "Start Date" and "End Date" cells. 
            View.SetColumnError(DateFromColumn, "The value must be less than End Date")
            View.SetColumnError(DateToColumn, "The value must be greater than Start Date")
        End If

        Dim ukrate As Decimal = View.GetRowCellValue(e.RowHandle, ukrateColumn)
        Dim usrate As Decimal = View.GetRowCellValue(e.RowHandle, usrateColumn)
        ' Zero in one currency is allowed; only both at zero fails.
        If ukrate = 0 And usrate = 0 Then
            e.ErrorText = "At least one of your currency values must be greater than zero."
            e.Valid = False
            View.SetColumnError(ukrateColumn, "One currency value must be greater than zero")
            View.SetColumnError(usrateColumn, "One currency value must be greater than zero")
        End If
    End Sub

    Sub ValidateRateBands()
        ' Runs only the overlap check. Per-row date and rate rules are enforced in
        ' GridView1_ValidateRow as rows are edited.
        CheckClash()
    End Sub

    Private Sub btnDeleteRateBand_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteRateBand.Click
        DeleteRateBand()
    End Sub

    Private Sub btnAddRateBand_Click(sender As System.Object, e As System.EventArgs) Handles btnAddRateBand.Click
        AddNewRateBand()
    End Sub
End Class
