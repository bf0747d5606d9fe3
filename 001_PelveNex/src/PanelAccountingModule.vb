' Runs the accounting screen. It has a settings tab bound to a per-user DataSet, report grids
' filled from General.VS calls, and a QuickBooks section that reads and writes through the
' System.Data.RSSBus.QuickBooks provider. Tab events drive the state: entering the settings tab
' loads it and leaving it saves it, while the QuickBooks inner tab sets QbTabPage, which the load
' and CSV export buttons switch on. Guest payments are loaded into a grid and the user selects
' rows. The export then sends one Deposits INSERT, records the returned id against a new batch and
' reloads the grid. QBGetTable and QBRunSQLCommand each open and dispose their own connection per
' call.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Group
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.Data.RSSBus.QuickBooks
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports System.ComponentModel
Imports System.Data.Common

Public Class PanelAccountingModule
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Replaced on every load. Saving relies on its change tracking, so it must stay the same
    ''' instance that BSAccountModuleSettings is bound to.
    ''' </summary>
    Dim dsAccountModuleSettings As New DataSet
    Enum eTabPages
        ChecksAndBillPayments = 0
        DepositsFromGuests = 1
        WorkOrders = 4
        OwnerAccounts = 5
    End Enum
    ''' <summary>
    ''' Defaults to the first inner tab. Only the checks and deposits pages set it, so any other
    ''' inner tab leaves the previous value in place.
    ''' </summary>
    Dim QbTabPage As eTabPages = eTabPages.ChecksAndBillPayments

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        tabAccountingModule.Dock = DockStyle.Fill
    End Sub

#Region "Account Module Settings"
    ''' <summary>
    ''' Points the binding source at the newly fetched table. The control bindings go through
    ''' BSAccountModuleSettings, so after a reload they follow the new table without being added
    ''' again.
    ''' </summary>
    Sub GetAccountsModuleSettings()
        Me.Cursor = Cursors.WaitCursor
        dsAccountModuleSettings = General.VS.GetAccountModuleSettings(General.UserID)
        BSAccountModuleSettings.DataSource = dsAccountModuleSettings.Tables(0)
        BindAccountModuleSettings()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' EndEdit pushes an edit still open in a bound control into the row before HasChanges is
    ''' tested; without it a value just typed would not be saved. Only the changed rows are sent.
    ''' </summary>
    Sub SaveAccountsModuleSettings()
        If General.DemoMode Then Exit Sub
        BSAccountModuleSettings.EndEdit()
        If dsAccountModuleSettings.HasChanges Then
            Me.Cursor = Cursors.WaitCursor
            Dim result As String = General.VS.SaveAccountModuleSettings(General.Username, General.Password, General.UserID, dsAccountModuleSettings.GetChanges)
            Me.Cursor = Cursors.Default
            ' An empty result means success. On failure the rows stay dirty, so they are sent
            ' again the next time the settings tab is left.
            If result = "" Then
                dsAccountModuleSettings.AcceptChanges()
            Else
                General.MsgBoxDX("Error saving account settings", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If


    End Sub
    ''' <summary>
    ''' The Static flag is per instance, so the bindings are added once for each control. Adding a
    ''' second binding for the same property would throw.
    ''' </summary>
    Sub BindAccountModuleSettings()
        Static doBinding As Boolean = False
        If doBinding = False Then
            radDisbursementRule.DataBindings.Add("EditValue", BSAccountModuleSettings, "DisbursementRule")
            radAccountsExportType.DataBindings.Add("EditValue", BSAccountModuleSettings, "AccountsExportType")
            dteAccountsModuleStartDate.DataBindings.Add("EditValue", BSAccountModuleSettings, "AccountsModuleStartDate")
            doBinding = True
        End If
    End Sub
#End Region

#Region "Disburse Bookings"

    ''' <summary>
    ''' Fires before the switch. The two checks are independent, so one change of tab can load,
    ''' save, or neither.
    ''' </summary>
    Private Sub tabAccountingModule_SelectedPageChanging(ByVal sender As Object, ByVal e As TabPageChangingEventArgs) Handles tabAccountingModule.SelectedPageChanging

        If e.Page Is tbSettings Then
            ' load settings
            GetAccountsModuleSettings()

        End If
        If e.PrevPage Is tbSettings Then
            ' save settings
            SaveAccountsModuleSettings()
        End If
    End Sub

    Private Sub btnGetBookingsToDisburse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetBookingsToDisburse.Click
        GetBookings()
    End Sub
    Sub GetBookings()


    End Sub


#End Region

#Region "Quickbooks"

    ''' <summary>
    ''' Records which inner QuickBooks page is active, for the load and export buttons.
    ''' </summary>
    Private Sub tabQuickBooks_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tabQuickBooks.SelectedPageChanged
        If e.Page Is tbChecksAndBillPayments Then
            QbTabPage = eTabPages.ChecksAndBillPayments
        End If
        If e.Page Is tbDepositsFromGuests Then
            QbTabPage = eTabPages.DepositsFromGuests
        End If
    End Sub


#Region "Checks and Bill Payments"

    ''' <summary>
    ''' Only the checks page has a load branch here. Service errors are shown in a message box, and
    ''' the cursor is reset on both paths.
    ''' </summary>
    Private Sub btnLoadQBReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadQBReport.Click
        Dim StartDate, EndDate As Date
        StartDate = General.ConvertDateKindToUnspecified(dteStartDate.DateTime.Date)
        EndDate = General.ConvertDateKindToUnspecified(dteEndDate.DateTime.Date)
        Try
            Me.Cursor = Cursors.WaitCursor
            Select Case QbTabPage
                Case eTabPages.ChecksAndBillPayments
                    GridControlChecksAndBillPayments.DataSource = GetQBExport_Invoices().Tables(0)
            End Select

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error loading report: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Uses .Date to drop the time part, then converts the kind to Unspecified before passing the
    ''' range to the service.
    ''' </summary>
    Function GetQBExport_Invoices() As DataSet
        Dim StartDate As Date = General.ConvertDateKindToUnspecified(dteStartDate.DateTime.Date)
        Dim EndDate As Date = General.ConvertDateKindToUnspecified(dteEndDate.DateTime.Date)

        Return General.VS.QBExport_Invoices(General.Username, General.Password, General.UserID, StartDate, EndDate)
    End Function


#End Region

#Region "Deposits from Guests"

    ''' <summary>
    ''' Keeps the range ordered. If the start is moved past the current end date, the end is set
    ''' equal to the start, and the new minimum stops an earlier end from being picked.
    ''' </summary>
    Private Sub dteStartDate_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dteStartDate.EditValueChanged
        dteEndDate.Properties.MinValue = dteStartDate.EditValue
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = dteStartDate.EditValue
        End If
    End Sub


    ''' <summary>
    ''' The content is built from the active grid before the dialog opens, and it is discarded if
    ''' the user cancels. WriteAllText with False overwrites an existing file.
    ''' </summary>
    Private Sub btnExportQBData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExportQBData.Click
        Dim strCSVContent As String = ""
        Dim csvexp As New CSVExporter

        Select Case QbTabPage
            Case eTabPages.ChecksAndBillPayments
                strCSVContent = csvexp.CreateCSV(GridControlChecksAndBillPayments.DataSource)
            Case eTabPages.DepositsFromGuests
                strCSVContent = csvexp.CreateCSV(GridControlDepositsFromGuests.DataSource)
        End Select

        If SaveCSVFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim csvfile As String = SaveCSVFile.FileName
            Try
                My.Computer.FileSystem.WriteAllText(csvfile, strCSVContent, False)
                General.Status("CSV File saved")
            Catch ex As Exception
                General.MsgBoxDX("Unable to save CSV file: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Clears the selection before rebinding, so the selected-total label is not left counting rows
    ''' from the previous data.
    ''' </summary>
    Private Sub btnGetGuestPayments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDeposits.Click
        GridViewDepositsFromGuests.ClearSelection()
        GridControlDepositsFromGuests.DataSource = GetQBExport_GuestPayments.Tables(0)
    End Sub

    Private Sub GridViewDepositsFromGuests_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewDepositsFromGuests.SelectionChanged
        UpdateSelectedGuestPaymentsCount()
    End Sub
    ''' <summary>
    ''' Walks the row handles from 0 to RowCount - 1 and adds Amount for each selected row. Example:
    ''' two selected rows of 10.5 and 4 give "2 rows selected, total = 14.50", and one row drops the
    ''' "s".
    ''' </summary>
    Sub UpdateSelectedGuestPaymentsCount()
        Dim SelectedTotal As Decimal = 0
        Dim SelectedCount As Integer = 0
        For i As Integer = 0 To GridViewDepositsFromGuests.RowCount - 1
            If GridViewDepositsFromGuests.IsRowSelected(i) Then
                SelectedTotal += GridViewDepositsFromGuests.GetRowCellValue(i, "Amount")
                SelectedCount += 1
            End If
        Next
        lblSelectedDepositsTotal.Text = SelectedCount & " row" & If(SelectedCount = 1, "", "s") & " selected, total = " & Format(SelectedTotal, "0.00")
    End Sub
    ''' <summary>
    ''' Creates a batch, collects the selected IDs, builds a single Deposits INSERT whose
    ''' ItemAggregate holds one XML Row per selected grid row, and sends it. Only when QuickBooks
    ''' returns an id are the payments flagged against the batch.
    ''' </summary>
    Private Sub btnExportGuestPayments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportDeposits.Click
        Dim BatchID As Integer
        Dim PaymentIDs As New List(Of Integer)
        Dim s As String
        Dim qbResult As String

        Me.Cursor = Cursors.WaitCursor
        General.ShowPleaseWait("Loading ...")

        BatchID = General.VS.AccountsModuleCreateNewBatch(General.Username, General.Password, General.UserID)
        For i As Integer = 0 To GridViewDepositsFromGuests.RowCount - 1
            If GridViewDepositsFromGuests.IsRowSelected(i) Then
                PaymentIDs.Add(GridViewDepositsFromGuests.GetRowCellValue(i, "ID"))
            End If
        Next

        ' The XML sits inside a single-quoted SQL literal. Text values go through QBXmlValue so
        ' that characters like < and & do not break the markup.
        s = "INSERT INTO Deposits (DepositToAccount, Memo, ItemAggregate) Values ('Operational', 'Guest Payments', "
        s &= "'<DepositLineItems>"
        For i As Integer = 0 To GridViewDepositsFromGuests.RowCount - 1
            If GridViewDepositsFromGuests.IsRowSelected(i) Then
                s &= "<Row><ItemAccount>" & QBXmlValue(GridViewDepositsFromGuests.GetRowCellValue(i, "Account"))
                ' Uses the invariant culture, so the decimal separator is a dot whatever the
                ' machine locale.
                s &= "</ItemAccount><ItemAmount>" & Convert.ToString(GridViewDepositsFromGuests.GetRowCellValue(i, "Amount"), System.Globalization.CultureInfo.InvariantCulture)
                s &= "</ItemAmount>"
                s &= "<ItemMemo>" & QBXmlValue(GridViewDepositsFromGuests.GetRowCellValue(i, "Reservation")) & "</ItemMemo>"
                ' A payee is added to every row only when the combo has non-blank text.
                If cmbGuestPaymentsPayee.Text.Trim <> "" Then s &= "<ItemEntityName>" & QBXmlValue(cmbGuestPaymentsPayee.Text) & "</ItemEntityName>"
                s &= "</Row>"
            End If
        Next


        s &= "</DepositLineItems>')"

        qbResult = ""

        ' On failure the wait form and cursor are reset before the exception is rethrown out of
        ' the handler, so the flagging and reload below are skipped.
        Try
            qbResult = QBRunSQLCommand(s)
        Catch ex As Exception
            General.HidePleaseWait()
            Me.Cursor = Cursors.Default
            Throw New Exception("Error sending to Quick Books: " & ex.Message)
        End Try


        ' An empty id means nothing was confirmed as created, so the payments are not marked as
        ' exported.
        If qbResult.Length > 0 Then

            Dim result As String = General.VS.Export_GuestPayments(General.Username, General.Password, General.UserID, BatchID, PaymentIDs.ToArray, qbResult)
            If result <> "" Then
                General.HidePleaseWait()
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error flagging the payments in Cylavio as exported", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        End If


        ' The reload hides the rows just flagged when the not-exported filter is on.
        ' GetQBExport_GuestPayments also resets the cursor set at the top of this handler.
        GridControlDepositsFromGuests.DataSource = GetQBExport_GuestPayments.Tables(0)

        GridViewDepositsFromGuests.ClearSelection()
        General.HidePleaseWait()
    End Sub

    ''' <summary>
    ''' With the not-exported filter on, the date pickers are disabled. Their current values are
    ''' still passed to the service together with the flag.
    ''' </summary>
    Private Sub ckShowOnlyNotExportedGuestPayments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckShowOnlyNotExportedDeposits.CheckedChanged
        dteDepositsFrom.Enabled = Not ckShowOnlyNotExportedDeposits.Checked
        dteDepositsTo.Enabled = Not ckShowOnlyNotExportedDeposits.Checked
    End Sub

    ''' <summary>
    ''' Shows the wait form for the duration of the service call and returns the whole DataSet.
    ''' Callers bind its first table.
    ''' </summary>
    Public Function GetQBExport_GuestPayments() As DataSet
        Dim StartDate As Date = General.ConvertDateKindToUnspecified(dteDepositsFrom.DateTime.Date)
        Dim EndDate As Date = General.ConvertDateKindToUnspecified(dteDepositsTo.DateTime.Date)


        Me.Cursor = Cursors.WaitCursor
        General.ShowPleaseWait("Loading ...")

        Dim ds As DataSet = General.VS.View_GuestPayments(General.Username, General.Password, General.UserID, StartDate, EndDate, ckShowOnlyNotExportedDeposits.Checked)
        Me.Cursor = Cursors.Default
        General.HidePleaseWait()

        Return ds
    End Function

#End Region


    ''' <summary>
    ''' Binds every QuickBooks account to BSQB for inspection.
    ''' </summary>
    Private Sub btnTestQBAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestQBAccounts.Click
        Dim s As String
        s = "SELECT * FROM Accounts"
        Dim dt As DataTable = QBGetTable(s, "Account")
        BSQB.DataSource = dt
    End Sub

    ''' <summary>
    ''' txtAmount.Text is converted to Decimal using the current culture, so non-numeric text throws
    ''' here. Text fields are quote-escaped, and the #1 suffix addresses the first line item of the
    ''' deposit.
    ''' </summary>
    Private Sub btnTestQBAddDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestQBAddDeposit.Click
        Dim amount As Decimal = txtAmount.Text
        Dim result As String
        Dim s As String = ""
        s = "INSERT INTO DepositLineItems (DepositToAccount, ItemAccount#1, ItemEntityName#1, ItemMemo#1, ItemAmount#1) VALUES "
        s &= " ('" & QBSqlText(cmbBankAccount.Text) & "', '" & QBSqlText(cmbQBAccount.Text) & "', 'Test Payee', '" & QBSqlText(txtDescription.Text) & "', " & amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
        result = QBRunSQLCommand(s)

    End Sub

    ''' <summary>
    ''' Fills the list once per instance, on the first popup, with every non-BANK account.
    ''' </summary>
    Private Sub cmbQBAccount_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbQBAccount.QueryPopUp
        Static bFilled As Boolean = False
        If bFilled = False Then

            Dim dt As DataTable = QBGetTable("SELECT Name, Type FROM Accounts", "Accounts")
            For Each row In dt.Rows
                If row("Type").ToString <> "BANK" Then
                    cmbQBAccount.Properties.Items.Add(row("Name"))
                End If
            Next
            bFilled = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-time fill, but only accounts whose Type is BANK.
    ''' </summary>
    Private Sub cmbBankAccount_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbBankAccount.QueryPopUp
        Static bFilled As Boolean = False
        If bFilled = False Then

            Dim dt As DataTable = QBGetTable("SELECT Name, Type FROM Accounts where Type = 'BANK'", "Accounts")
            For Each row In dt.Rows
                cmbBankAccount.Properties.Items.Add(row("Name"))
            Next
            bFilled = True
        End If
    End Sub


    ''' <summary>
    ''' Fill opens the connection as needed. The Using block disposes the connection even though
    ''' Return happens inside it.
    ''' </summary>
    Public Function QBGetTable(SQL As String, TableName As String) As DataTable

        Dim QBConnectionString As String = CreateQBConnectionString()
        Using QBConnection As New QuickBooksConnection(QBConnectionString)

        Dim adapter As New QuickBooksDataAdapter(SQL, QBConnection)
        Dim dt As New DataTable
        adapter.Fill(dt)
        Return dt
        End Using
    End Function

    ''' <summary>
    ''' After ExecuteNonQuery the provider's last-result table carries the new record's "id", which
    ''' is returned to the caller. Any failure, including a connection failure, is rethrown with a
    ''' QuickBooks prefix.
    ''' </summary>
    Public Function QBRunSQLCommand(SQL As String) As String
        Try

            Dim QBConnectionString As String = CreateQBConnectionString()
            Using QBConnection As New QuickBooksConnection(QBConnectionString)
                Using cmd As New QuickBooksCommand(SQL, QBConnection)
                    cmd.ExecuteNonQuery()
                    Dim result As Hashtable = QBConnection.GetLastResult()
                    Dim LastID As String = result.Item("id")
                    Return LastID
                End Using
            End Using

        Catch ex As Exception
            Throw New Exception("Error connecting to Quickbooks: " & ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string. Escape then replaces &lt;, &gt;, &amp;,
    ''' " and ' with XML entities.
    ''' </summary>
    Private Function QBXmlValue(ByVal value As Object) As String
        Return System.Security.SecurityElement.Escape(Convert.ToString(value))
    End Function

    ''' <summary>
    ''' Doubles single quotes for a SQL string literal, so "Bob's" becomes "Bob''s". Nothing becomes
    ''' an empty string.
    ''' </summary>
    Private Function QBSqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Built again on every QBGetTable and QBRunSQLCommand call.
    ''' </summary>
    Public Function CreateQBConnectionString() As String

        Dim sb As String
        sb = "user=admin;password=;Application Name=Cylavio;"

        Return sb

    End Function

    ''' <summary>
    ''' Unlike the account combos, this reloads the vendors on every popup. The list is cleared
    ''' first, so repeated opens do not duplicate names.
    ''' </summary>
    Private Sub cmbGuestPaymentsPayee_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbGuestPaymentsPayee.QueryPopUp
        Dim dt As DataTable = QBGetTable("SELECT Name FROM Vendors", "Vendors")
        cmbGuestPaymentsPayee.Properties.Items.Clear()
        For Each row In dt.Rows
            cmbGuestPaymentsPayee.Properties.Items.Add(row("Name"))
        Next

    End Sub

#End Region

End Class
