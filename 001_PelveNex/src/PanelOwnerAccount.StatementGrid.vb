' Shows a property owner's account statement in a DevExpress grid, either one month of
' transactions or a yearly report, fetched through the VS service object. GetEscrowAccount is the
' central loader: it reads the month and year combos, which PopulateYear seeds once, calls the
' service, binds the returned DataSet tables and builds a balance summary against a minimum
' balance. OwnerMode, set through EscrowOwnerMode, switches between a read-only owner view and an
' editable management view, so it should be set before loading because it also picks the layout
' file and enables the month-end check. Credit and Debit edits are kept mutually exclusive and
' trigger a local recalculation of running totals. Rows dated on or before the last finalized
' month end cannot be edited or deleted.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Data.OleDb
Imports System.Web
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class PanelOwnerAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pnlControls.Dock = DockStyle.Fill
        ' Uses And on two Booleans, so the card payment link shows only when both user flags are
        ' True.
        pnlCardPaymentLink.Visible = eUser.RentalExchangeEnabled And eUser.MCHasVRPAccount
        DisableColumnEdits()
    End Sub

    ''' <summary>
    ''' Called from the constructor and again after every successful monthly load, so these
    ''' restrictions take effect over whatever a restored grid layout held. With the accounts module
    ''' enabled, the data columns become read-only and deletion is disabled. Owner mode hides the
    ''' payment method and contact columns and also removes them from the customization form, so the
    ''' user cannot show them again.
    ''' </summary>
    Public Sub DisableColumnEdits()
        If eUser.AccountsModuleEnabled = True Then
            colStatementDate.OptionsColumn.AllowEdit = False
            ContactID.OptionsColumn.AllowEdit = False
            Category.OptionsColumn.AllowEdit = False
            colCredit.OptionsColumn.AllowEdit = False
            colDebit.OptionsColumn.AllowEdit = False
            colRunningTotal.OptionsColumn.AllowEdit = False
            btnDeleteTransaction.Enabled = False
        End If
        If OwnerMode = True Then
            colPaymentMethod.Visible = False
            colPaymentMethod.OptionsColumn.ShowInCustomizationForm = False
            ContactID.Visible = False
            ContactID.OptionsColumn.ShowInCustomizationForm = False
        Else
            colPaymentMethod.OptionsColumn.ShowInCustomizationForm = True
            ContactID.Visible = True
            ContactID.OptionsColumn.ShowInCustomizationForm = True
        End If
    End Sub

    ''' <summary>
    ''' Defaults to True and is overwritten on each monthly load from the service result. It is only
    ''' consulted in owner mode when the ending balance exceeds the minimum.
    ''' </summary>
    Private _ShowAmountToOwnerOnStatement As Boolean = True
    Public Property ShowAmountToOwnerOnStatement() As Boolean
        Get
            Return _ShowAmountToOwnerOnStatement
        End Get
        Set(ByVal value As Boolean)
            _ShowAmountToOwnerOnStatement = value
        End Set
    End Property

    ''' <summary>
    ''' Wraps the shared OwnerMode field. The setter also seeds the period combos, which only
    ''' happens on the first call, and swaps the editing and emailing controls. In owner mode the
    ''' first month entry becomes "-", which GetEscrowAccount reads as the current month.
    ''' </summary>
    Public Property EscrowOwnerMode() As Boolean
        Get
            Return OwnerMode
        End Get
        Set(ByVal value As Boolean)
            OwnerMode = value
            PopulateYear()
            If OwnerMode = True Then
                btnAddPayment.Visible = False
                btnDeleteTransaction.Visible = False
                ViewMonthly.Columns.Item("ContactID").Visible = False
                ViewMonthly.OptionsBehavior.Editable = False
                grpEmail.Visible = False
                btnTrackChanges.Visible = False
                btnPrintAll.Visible = False
                ' Any exception from replacing the first month item is ignored in owner mode,
                ' while the management branch lets it propagate.
                Try
                    cmbMonth.Properties.Items(0) = "-"
                Catch
                End Try
            Else
                cmbMonth.Properties.Items(0) = "All Months"
                btnAddPayment.Visible = True
                btnDeleteTransaction.Visible = True
                ViewMonthly.Columns.Item("ContactID").Visible = True
                ViewMonthly.OptionsBehavior.Editable = True
                grpEmail.Visible = True
                ' The track changes button keeps its visibility here and is only enabled or
                ' disabled by the auditing flag.
                If eUser.EnableAuditing = True Then
                    btnTrackChanges.Enabled = True
                Else
                    btnTrackChanges.Enabled = False
                End If
                btnPrintAll.Visible = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Static flag in an instance method lives per control instance, so the body runs once.
    ''' Later calls from Load or the EscrowOwnerMode setter do nothing. Month numbers are used
    ''' directly as combo indices, so item 0 is the placeholder entry and items 1 to 12 must be the
    ''' months in order.
    ''' </summary>
    Public Sub PopulateYear()
        Static cm As Boolean = False
        If cm = False Then
            cmbYear.Properties.Items.Clear()
            Dim y As Int32 = DateTime.Now.Year
            ' For a current year Y this adds twelve entries, from Y+1 down to Y-10.
            For i As Int32 = y + 1 To y - 10 Step -1
                cmbYear.Properties.Items.Add(i)
            Next

            ' When eUser.MC is False, the default period is the property's last month end if that
            ' lies within the past year. Otherwise it is the previous calendar month. For a last
            ' month end in March of this year, the year combo shows this year and the month index
            ' is 3.
            If eUser.MC = False Then
                Dim LastMonthEndDate As Date = VS.GetEscrowLastMonthEnd(Username, Password, PropertyID).MonthEndDate
                If LastMonthEndDate > DateAdd(DateInterval.Year, -1, Date.Now.Date) Then
                    cmbYear.Text = LastMonthEndDate.Year
                    cmbMonth.SelectedIndex = LastMonthEndDate.Month
                Else
                    cmbYear.Text = DateAdd(DateInterval.Month, -1, Date.Now.Date).Year
                    cmbMonth.SelectedIndex = DateAdd(DateInterval.Month, -1, Date.Now.Date).Month
                End If
            Else
                cmbYear.Text = DateTime.Now.Date.Year
                cmbMonth.SelectedIndex = DateTime.Now.Date.Month
            End If
            cm = True
        End If
    End Sub

    ''' <summary>
    ''' Also seeds the combos on Load. The guard in PopulateYear makes this harmless if the
    ''' owner-mode setter already did it.
    ''' </summary>
    Private Sub PanelMCEscrow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call PopulateYear()
    End Sub

    ''' <summary>
    ''' Holds the most recent monthly result from the service and is replaced on each monthly load.
    ''' </summary>
    Public Escrow As New CylavioWS.strucEscrowAccount
    ''' <summary>
    ''' Returns True when a monthly or annual view was loaded and False after any shown error. The
    ''' monthly branch always returns from inside itself, so the annual code below runs only when
    ''' radView is not "Monthly".
    ''' </summary>
    Public Function GetEscrowAccount(Optional ByVal PropID As Integer = 0) As Boolean
        If BookingsOnly = True Then
            If Not pnlMCEscrow Is Nothing Then pnlMCEscrow.Enabled = False
            If Not pnlOwnerEscrow Is Nothing Then pnlOwnerEscrow.Enabled = False
        Else
            If Not pnlMCEscrow Is Nothing Then pnlMCEscrow.Enabled = True
            If Not pnlOwnerEscrow Is Nothing Then pnlOwnerEscrow.Enabled = True
        End If

        frmCylavio.SaveAllSettings()
        Me.Cursor = Cursors.WaitCursor
        ' The payment link text carries the owner user ID and property ID as query values.
        txtPaymentURL.EditValue = "https://payments.example/cc/OwnerPayment.aspx?UID=" & OwnerUserID & "&PID=" & PropertyID
        If radView.EditValue = "Monthly" Then
            Dim MonthID As Integer = cmbMonth.SelectedIndex
            ' The "-" placeholder is treated as the current month, and the combo is moved there so
            ' the display matches the data requested.
            If cmbMonth.Text = "-" Then
                MonthID = Date.Now.Month()
                cmbMonth.SelectedIndex = MonthID
            Else
                MonthID = cmbMonth.SelectedIndex
            End If
            Dim YearID As Integer
            ' An empty year combo falls back to the current year. Otherwise the text is converted
            ' implicitly to an Integer.
            If cmbYear.Text <> "" Then YearID = cmbYear.Text Else YearID = Date.Now.Year
            Try
                ' Owner mode passes 0 instead of UserID to the service.
                If OwnerMode = True Then
                    Escrow = VS.GetEscrowAccount(Username, Password, 0, OwnerUserID, PropertyID, MonthID, YearID)
                Else
                    Escrow = VS.GetEscrowAccount(Username, Password, UserID, OwnerUserID, PropertyID, MonthID, YearID)
                End If
                ShowAmountToOwnerOnStatement = Escrow.ShowAmountToOwnerOnStatement
                If OwnerMode = True Then
                    ' CDate parses the month name that MonthName returns, so both rely on the
                    ' current culture. With a month end of 30 April, April gives 1 April and is
                    ' allowed, while May gives 1 May and is refused, so owners see only months up
                    ' to the finalized one.
                    Dim d As Date = CDate("1 " & MonthName(MonthID) & " " & YearID)
                    If d >= Escrow.MonthEndDate Then
                        Me.Cursor = Cursors.Default
                        lblShowMonthEnd.Text = "Last month finalized: " & Format(Escrow.MonthEndDate, "MMMM yyyy")
                        MsgBoxDX("You can not view the requested owner statement as it is later than the last month end." & vbCrLf & vbCrLf & "You will need to wait for your management company to finalize the month before you can view your owner account." & vbCrLf & vbCrLf & "The last month end date is: " & Format(Escrow.MonthEndDate, "MMMM yyyy"), "Can not view selected month", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
                Dim Layout As String = ""
                If OwnerMode = True Then
                    ' Each mode has its own layout file, the same path SaveGridLayout writes to.
                    Layout = ApplicationDataFolder & "OwnerEscrowView1.xml"
                Else
                    Layout = ApplicationDataFolder & "EscrowView1.xml"
                End If
                ' A missing or unreadable layout file leaves the designer layout in place. An
                ' error only shows a notice.
                If System.IO.File.Exists(Layout) Then
                    Try
                        ViewMonthly.RestoreLayoutFromXml(Layout)
                    Catch ex As Exception
                        MsgBoxDX("Error loading Owner Account layout file, default layout used.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                End If

                ' The "Escrow" table is bound through BSEscrow, whose Current row is what
                ' DeleteTransaction and ShowingEditor read.
                dsEscrowAccount = Escrow.EscrowAccount
                BSEscrow.DataSource = dsEscrowAccount.Tables("Escrow")
                gridEscrow.DataSource = BSEscrow
                ViewMonthly.ViewCaption = "Balance brought forward: " & Escrow.OpeningBalance & " "
                lblEndingBalance.Text = "Ending Balance:   " & Escrow.EndingBalance & " "
                ' These values are kept for UpdateRunningTotalsLocally. PropertyMonthEndDate is
                ' the cut-off for editing and deleting rows.
                OpeningBalance = Escrow.OpeningBalance
                EndingBalance = Escrow.EndingBalance
                frmSetMonthEnd.LastMonthEnd = Escrow.MonthEndDate
                PropertyMonthEndDate = Escrow.MonthEndDate
                lblShowMonthEnd.Text = "Last month finalized: " & Format(Escrow.MonthEndDate, "MMMM yyyy")

                ' The lookup editors are filled from other tables in the same DataSet.
                grdContact.DataSource = Escrow.EscrowAccount.Tables("Contacts")
                grdCategory.DataSource = Escrow.EscrowAccount.Tables("EscrowCategories")
                glePaymentMethod.DataSource = Escrow.EscrowAccount.Tables("PaymentMethods")
                MinimumEscrowBalance = VS.GetOwnerMinimumEscrowBalance(Username, Password, UserID, PropertyID)
                ' Sets the second format condition of the view by index, so the order of
                ' conditions in the designer matters.
                ViewMonthly.FormatConditions(1).Value2 = MinimumEscrowBalance
                Dim sText As String = "Minimum Account Balance:  " & MinimumEscrowBalance & vbCrLf
                ' With a minimum of 500, an ending balance of 350 gives "Payment due by owner:
                ' 150" and 650 gives "Payment due to owner: 150". In owner mode with
                ' ShowAmountToOwnerOnStatement False, the second case shows only the minimum line.
                Select Case Escrow.EndingBalance
                    Case MinimumEscrowBalance
                        sText = sText & "No payment due"
                    Case Is < MinimumEscrowBalance
                        sText = sText & "Payment due by owner:  " & MinimumEscrowBalance - Escrow.EndingBalance
                    Case Is > MinimumEscrowBalance
                        If OwnerMode = True And ShowAmountToOwnerOnStatement = False Then
                        Else
                            sText = sText & "Payment due to owner:  " & Escrow.EndingBalance - MinimumEscrowBalance
                        End If
                End Select
                lblEscrowSummary.Text = sText
                lblEscrowSummary.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                ' The annual branch swaps the main view, so the monthly view is restored here.
                gridEscrow.MainView = ViewMonthly
                Me.Cursor = Cursors.Default
                EnableDisableEmailOwner()
                DisableColumnEdits()
                Return True
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
        End If
        ' Annual report path: the service signals refusal through a non-empty ErrorMessage rather
        ' than an exception.
        Dim ReportYear As Integer
        If cmbYear.Text <> "" Then ReportYear = cmbYear.Text Else ReportYear = Date.Now.Year
        Try
            Dim o As CylavioWS.strucEscrowAccount = VS.GetEscrowAnnualAccount(Username, Password, UserID, PropertyID, ReportYear, OwnerMode)
            If o.ErrorMessage <> "" Then
                Me.Cursor = Cursors.Default
                MsgBoxDX(o.ErrorMessage, "Can not display annual report", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            gridEscrow.MainView = ViewAnnual
            lblEscrowSummary.Text = "Report Start Date: " & Format(o.AnnualReportStartDate, "MMMM yyyy") & vbCrLf & "Report End Date: " & Format(o.AnnualReportEndDate, "MMMM yyyy")
            lblEscrowSummary.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            ' The annual view is bound to the first table of the result through its own binding
            ' source.
            BSEscrowAnnual.DataSource = o.EscrowAccount.Tables(0)
            gridEscrow.DataSource = BSEscrowAnnual
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting annual owner account report: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Me.Cursor = Cursors.Default
        Return True
    End Function

    ''' <summary>
    ''' Recomputes running totals from OpeningBalance in the view's current row order. For example,
    ''' opening 100, then credit 50, then debit 30 gives 150 and 120, and an ending balance of 120.
    ''' With no rows, EndingBalance keeps its previous value. Unlike the load path, this summary
    ''' does not consult ShowAmountToOwnerOnStatement.
    ''' </summary>
    Public Sub UpdateRunningTotalsLocally()
        Dim RowCount As Integer = ViewMonthly.RowCount
        Dim RunningTotal As Decimal = OpeningBalance
        For i As Integer = 0 To RowCount - 1
            Dim Credit As Decimal = ViewMonthly.GetRowCellValue(i, "Credit")
            Dim Debit As Decimal = ViewMonthly.GetRowCellValue(i, "Debit")
            RunningTotal = RunningTotal + Credit - Debit
            ViewMonthly.SetRowCellValue(i, "RunningTotal", RunningTotal)
            If i = RowCount - 1 Then
                EndingBalance = RunningTotal
            End If
        Next
        lblEndingBalance.Text = "Ending Balance:   " & EndingBalance & " "
        Dim sText As String = "Minimum Account Balance:  " & MinimumEscrowBalance & vbCrLf
        Select Case EndingBalance
            Case MinimumEscrowBalance
                sText = sText & "No payment due"
            Case Is < MinimumEscrowBalance
                sText = sText & "Payment due by owner:  " & MinimumEscrowBalance - EndingBalance
            Case Is > MinimumEscrowBalance
                sText = sText & "Payment due to owner:  " & EndingBalance - MinimumEscrowBalance
        End Select
        lblEscrowSummary.Text = sText
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        GetEscrowAccount()
    End Sub

    ''' <summary>
    ''' A non-zero Credit zeroes Debit on the same row, and the reverse. That SetRowCellValue raises
    ''' this event again for the other column with a value of 0, so totals are recalculated a second
    ''' time without further zeroing.
    ''' </summary>
    Private Sub View1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles ViewMonthly.CellValueChanged
        Dim BoundColumn As String = e.Column.FieldName
        Select Case BoundColumn
            Case "Credit"
                If e.Value <> 0 Then
                    ViewMonthly.SetRowCellValue(e.RowHandle, "Debit", 0)
                End If
                UpdateRunningTotalsLocally()
            Case "Debit"
                If e.Value <> 0 Then
                    ViewMonthly.SetRowCellValue(e.RowHandle, "Credit", 0)
                End If
                UpdateRunningTotalsLocally()
            ' Other columns, including the RunningTotal values written by
            ' UpdateRunningTotalsLocally, are ignored, which stops recursion.
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Called on every column move or resize, so layout changes persist immediately to the file for
    ''' the current mode.
    ''' </summary>
    Public Sub SaveGridLayout()
        Dim Layout As String
        If OwnerMode = True Then
            Layout = ApplicationDataFolder & "OwnerEscrowView1.xml"
        Else
            Layout = ApplicationDataFolder & "EscrowView1.xml"
        End If
        ViewMonthly.SaveLayoutToXml(Layout)
    End Sub

    Private Sub View1_ColumnPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewMonthly.ColumnPositionChanged
        SaveGridLayout()
    End Sub

    Private Sub View1_ColumnWidthChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ColumnEventArgs) Handles ViewMonthly.ColumnWidthChanged
        SaveGridLayout()
    End Sub

    ''' <summary>
    ''' Zero amounts display as blank. The underlying value stays 0.
    ''' </summary>
    Private Sub View1_CustomColumnDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles ViewMonthly.CustomColumnDisplayText
        If e.Column.FieldName = "Credit" Or e.Column.FieldName = "Debit" Then
            If e.Value = 0 Then
                e.DisplayText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dialog's LastMonthEnd is set during each monthly load.
    ''' </summary>
    Public Sub SetMonthEnd()
        Dim dlg As DialogResult = frmSetMonthEnd.ShowDialog()
    End Sub

    Private Sub btnAddPayment_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnAddPayment.Click
        ' Bookings-only accounts cannot add payments.
        If IsBookingsOnly() = True Then Exit Sub
        Dim d As DialogResult = frmAddEscrowPayment.ShowDialog()
    End Sub

    ''' <summary>
    ''' Does nothing in demo mode or with no current row. Only rows dated after the last month end
    ''' can be deleted. An empty result string from the service means success, and the whole account
    ''' is then reloaded so balances come from the service again.
    ''' </summary>
    Public Sub DeleteTransaction()
        If DemoMode = True Then Exit Sub
        If BSEscrow.Position >= 0 Then
            Dim dr As Date = BSEscrow.Current("StatementDate")
            If dr > PropertyMonthEndDate Then
                If MsgBoxDX("Are you sure you would like to delete the current transaction?", "Delete transaction?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor
                    Dim EscrowTransactionID As Integer = BSEscrow.Current("ID")
                    ' Passes both the account UserID and the access-control user ID of the
                    ' signed-in user.
                    Dim Result As String = VS.EscrowDeleteTransaction(Username, Password, UserID, eUser.AccessControl.UserID, PropertyID, EscrowTransactionID)
                    If Result = "" Then
                        GetEscrowAccount()
                    Else
                        Me.Cursor = Cursors.Default
                        MsgBoxDX("Error deleting transaction: " & Result, "Error deleting transaction", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Me.Cursor = Cursors.Default
                End If
            Else
                MsgBoxDX("You can not delete this transaction because that month has been finalized", "Can not delete transaction", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub btnDeleteTransaction_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnDeleteTransaction.Click
        DeleteTransaction()
    End Sub

    ''' <summary>
    ''' Cancels editing for any row dated on or before the last finalized month end, read from the
    ''' binding source's current row.
    ''' </summary>
    Private Sub View1_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ViewMonthly.ShowingEditor
        Dim r As Date = BSEscrow.Current("StatementDate")
        If r <= PropertyMonthEndDate Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Rejects a row where both amounts are non-zero, for example credit 20 and debit 5, and keeps
    ''' the row in edit with the message shown.
    ''' </summary>
    Private Sub View1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles ViewMonthly.ValidateRow
        Dim Credit As Decimal = ViewMonthly.GetRowCellValue(e.RowHandle, "Credit")
        Dim Debit As Decimal = ViewMonthly.GetRowCellValue(e.RowHandle, "Debit")
        If Credit <> 0 And Debit <> 0 Then
            e.ErrorText = "You can not set both credit and debit. Either the Credit or the Debit has to be Zero."
            e.Valid = False
            Exit Sub
        End If
    End Sub
End Class
