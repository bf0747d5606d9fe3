' A DevExpress panel that lists recurring escrow charges and, for each charge, the properties it
' is billed to, all held in one DataSet fetched from the remote service. Grid edits collect as
' pending changes in that DataSet and are sent back by SaveRecurringPaymentChanges. Adding,
' deleting and processing a charge each call it first and stop if changes remain, so a failed save
' is never lost to a reload. Moving between charges filters the property list to the selected
' charge or locks it when the charge applies to all properties. Processing sends the selected
' month and year for one manually processed charge.
Imports System.Windows.Forms
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering

Public Class panelRecurringCharges

    ''' <summary>
    ''' Shared by every method and replaced wholesale by LoadPayments. Its HasChanges flag doubles
    ''' as the signal that the last save did not go through.
    ''' </summary>
    Private dsEscrowRecurringPayments As New DataSet

    ''' <summary>
    ''' Hides the auto-process grid band unless the signed-in user has rental exchange enabled.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridBandAutoProcess.Visible = General.eUser.RentalExchangeEnabled
    End Sub

    Public Sub LoadPayments()
        Me.Cursor = Cursors.WaitCursor
        ' Replaces the whole DataSet, so any unsaved edits are dropped; add and delete save before
        ' calling this.
        dsEscrowRecurringPayments = General.VS.GetRecurringEscrowPayments(General.Username, General.Password, General.UserID)

        ' The binding sources sit between tables and grids so that Position, Current and Filter
        ' can drive the linked property list and buttons.
        bsEscrowRecurringPayments.DataSource = dsEscrowRecurringPayments.Tables("EscrowRecurringPayments")
        GridEscrowRecurringPayments.DataSource = bsEscrowRecurringPayments

        bsEscrowRecurringPaymentsProperties.DataSource = dsEscrowRecurringPayments.Tables("EscrowRecurringPaymentsProperties")
        GridEscrowRecurringPaymentsProperties.DataSource = bsEscrowRecurringPaymentsProperties

        ' Lookup tables feed the property, category and contact editors used inside the grids.
        grdPropertyLookUp.DataSource = dsEscrowRecurringPayments.Tables("Properties")
        cmbCategory.DataSource = dsEscrowRecurringPayments.Tables("EscrowCategories")
        cmbContact.DataSource = dsEscrowRecurringPayments.Tables("Contacts")

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub bsEscrowRecurringPayments_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsEscrowRecurringPayments.CurrentChanged
        ' With no rows Position is -1 and there is no Current row to read.
        If bsEscrowRecurringPayments.Position >= 0 Then
            EnableDisablePropertyList(bsEscrowRecurringPayments.Current("ApplyToAllProperties"))
            ' The processing log is only offered for charges that are processed automatically.
            btnViewProcessingLog.Enabled = bsEscrowRecurringPayments.Current("AutoProcessEnabled")
        End If
    End Sub

    Public Sub EnableDisablePropertyList(ByVal ApplyToAllProperties As Boolean)
        If ApplyToAllProperties Then
            ' Filters to parent ID 0 instead of the current charge's ID, so this charge's property
            ' rows are not listed while the grid is disabled.
            bsEscrowRecurringPaymentsProperties.Filter = "escrowrecurringpaymentsId=0"
            btnRemoveProperty.Enabled = False
            btnAddProperty.Enabled = False
            GridEscrowRecurringPaymentsProperties.Enabled = False
        Else
            btnRemoveProperty.Enabled = True
            btnAddProperty.Enabled = True
            GridEscrowRecurringPaymentsProperties.Enabled = True

            Dim ID As Integer = bsEscrowRecurringPayments.Current("ID")
            ' For example, a charge with ID 42 gives the filter "escrowrecurringpaymentsId=42",
            ' showing only that charge's property rows.
            bsEscrowRecurringPaymentsProperties.Filter = "escrowrecurringpaymentsId=" & ID
        End If
    End Sub

    Public Sub AddRecurringPayment()
        If General.DemoMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Call SaveRecurringPaymentChanges()
        ' Still having changes means the save failed, since only a successful save accepts them;
        ' stopping here keeps the reload below from discarding them.
        If dsEscrowRecurringPayments.HasChanges Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The service creates the charge with these fixed starting values and returns its new ID.
        Dim NewRecurringItemID As Integer = General.VS.EscrowAddRecurringPayment(General.Username, General.Password, General.UserID, 0, 0, "", 1, -1, 1)

        ' Reload so the new charge appears in the grid.
        Call LoadPayments()

        Dim iRowHandle As Integer = bsEscrowRecurringPayments.Find("ID", NewRecurringItemID)

        Me.Cursor = Cursors.Default
    End Sub
    Public Sub DeleteRecurringPayment()
        If General.DemoMode Then Exit Sub
        Call SaveRecurringPaymentChanges()
        ' Same guard as in AddRecurringPayment: an unsaved edit blocks the delete.
        If dsEscrowRecurringPayments.HasChanges Then Exit Sub
        If bsEscrowRecurringPayments.Position >= 0 Then
            If General.MsgBoxDX("Are you sure you would like to delete this charge?", "Delete Charge?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim ID As Integer = bsEscrowRecurringPayments.Current("ID")
                Me.Cursor = Cursors.WaitCursor
                Dim Response As String = General.VS.EscrowDeleteRecurringPayment(General.Username, General.Password, General.UserID, ID)
                Me.Cursor = Cursors.Default
                ' The service returns an empty string on success and error text otherwise; the
                ' list is only reloaded on success.
                If Response <> "" Then
                    General.MsgBoxDX("The following error occured deleting the charge: " & Response, "Error deleting charge", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Call LoadPayments()
                End If
            End If
        End If

    End Sub

    Private Sub btnAddRecurringPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRecurringPayment.Click
        AddRecurringPayment()
    End Sub

    Private Sub GridViewEscrowRecurringPayments_CustomColumnDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewEscrowRecurringPayments.CustomColumnDisplayText
        ' A contact ID of 0 is shown as text instead of an empty lookup.
        If e.Column.FieldName = "ContactID" AndAlso e.Value = 0 Then e.DisplayText = " No contact specified"
    End Sub

    Private Sub btnDeleteRecurringPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRecurringPayment.Click
        DeleteRecurringPayment()
    End Sub

    Public Sub SaveRecurringPaymentChanges()
        If General.DemoMode Then Exit Sub
        If dsEscrowRecurringPayments.HasChanges Then
            General.Status("Saving Details")

            Me.Cursor = Cursors.WaitCursor
            ' Only the changed rows from all tables are sent, not the whole DataSet.
            Dim Response As String = General.VS.EscrowUpdateRecurringPayment(General.Username, General.Password, General.UserID, dsEscrowRecurringPayments.GetChanges)
            Me.Cursor = Cursors.Default

            If Response = "" Then
                ' Marks the rows unchanged so HasChanges turns False; on an error the changes stay
                ' pending and HasChanges stays True, which the callers check.
                dsEscrowRecurringPayments.AcceptChanges()
            Else
                General.MsgBoxDX("There was an error saving changes: " & Response, "Error saving changes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            General.Status("")
        End If
    End Sub

    Public Sub AddPropertyPayment()
        If bsEscrowRecurringPayments.Position < 0 Then Exit Sub
        Dim NewRow As DataRow = dsEscrowRecurringPayments.Tables("EscrowRecurringPaymentsProperties").NewRow
        ' Links the new row to the selected charge, so it passes the current filter and shows in
        ' the property grid.
        NewRow("EscrowRecurringPaymentsID") = bsEscrowRecurringPayments.Current("ID")
        ' The amount starts at the charge's default and can be edited per property.
        NewRow("Amount") = bsEscrowRecurringPayments.Current("DefaultAmount")

        NewRow("MCUserID") = General.UserID
        ' No property is chosen yet; the user picks one through the lookup. The row is only sent
        ' on the next save.
        NewRow("PropertyID") = 0

        dsEscrowRecurringPayments.Tables("EscrowRecurringPaymentsProperties").Rows.Add(NewRow)

    End Sub

    Public Sub DeletePropertyPayment()
        If bsEscrowRecurringPaymentsProperties.Position >= 0 Then
            If General.MsgBoxDX("Are you sure you would like to remove this property from the list?", "Remove Property", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' On a DataTable-backed source this marks the row deleted, or drops it if it was
                ' never saved; the deletion is sent on the next save.
                bsEscrowRecurringPaymentsProperties.RemoveCurrent()
            End If
        End If
    End Sub

    Private Sub btnAddProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProperty.Click
        AddPropertyPayment()
    End Sub

    Private Sub btnRemoveProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveProperty.Click
        DeletePropertyPayment()
    End Sub

    Private Sub frmEscrowRecurringItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ThisYear As Integer = DateTime.Now.Year
        ' Builds a descending list from next year back to five years ago, seven entries in all.
        For i As Integer = ThisYear + 1 To ThisYear - 5 Step -1
            cmbYear.Properties.Items.Add(i)
        Next
        ' Index 1 is the current year, since index 0 is next year.
        cmbYear.SelectedIndex = 1
        ' The month's SelectedIndex is used as the month number, so January is index 1;
        ' ProcessRecurringPayment reads the index back the same way.
        cmbMonth.SelectedIndex = DateTime.Now.Month
        Call LoadPayments()
    End Sub

    Private Sub RepositoryItemCheckEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.EditValueChanged
        ' Pushes the checkbox value into the row first; otherwise GetDataRow would still hold the
        ' old value.
        GridViewEscrowRecurringPayments.PostEditor()
        If GridViewEscrowRecurringPayments.FocusedColumn.FieldName = "ApplyToAllProperties" Then
            Dim AppToAllProperties As Boolean = GridViewEscrowRecurringPayments.GetDataRow(GridViewEscrowRecurringPayments.FocusedRowHandle).Item(GridViewEscrowRecurringPayments.FocusedColumn.FieldName)
            ' Applies the new setting right away instead of waiting for the current row to change.
            EnableDisablePropertyList(AppToAllProperties)
        End If
    End Sub

    Public Sub ProcessRecurringPayment()
        If General.DemoMode Then Exit Sub
        ' Commits any edit still open in the binding source, so the AutoProcessEnabled check and
        ' the save see the latest values.
        bsEscrowRecurringPayments.EndEdit()
        If bsEscrowRecurringPayments.Position >= 0 Then
            ' Automatic charges are refused here; ShowHideControls also disables the process
            ' button for them.
            If bsEscrowRecurringPayments.Current("AutoProcessEnabled") Then
                General.MsgBoxDX("This has been set up as an automatic payment, so cannot be processed here", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Call SaveRecurringPaymentChanges()
            ' An unsaved edit blocks processing, so the service works from stored data.
            If dsEscrowRecurringPayments.HasChanges Then Exit Sub

            ' Index equals the month number, as set up in the load handler.
            Dim Month As Integer = cmbMonth.SelectedIndex
            ' cmbYear accepts typed text. Text that is not a number stops the processing here.
            Dim Year As Integer
            If Not Integer.TryParse(cmbYear.Text, Year) Then
                General.MsgBoxDX("Please enter a valid year", "Invalid year", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim RecurringPaymentID As Integer = bsEscrowRecurringPayments.Current("ID")

            Me.Cursor = Cursors.WaitCursor
            ' The service processes the charge for the chosen month and year and returns an empty
            ' string when every charge was added.
            Dim Response As String = General.VS.EscrowProcessRecurringPayment(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID, RecurringPaymentID, Month, Year, False)
            Me.Cursor = Cursors.Default

            If Response = "" Then
                General.MsgBoxDX("Charges all added to Owner Accounts", "Escrow Payments", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                General.MsgBoxDX("Finished, but with the following errors: " & vbNewLine & vbNewLine & Response, "Finished but with errors", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub


    Private Sub btnProcessRecurringPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcessRecurringPayment.Click
        ProcessRecurringPayment()
    End Sub


    Private Sub bsEscrowRecurringPayments_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsEscrowRecurringPayments.PositionChanged
        ' Keeps the process button in step with the selected charge's auto-process setting.
        ShowHideControls()
    End Sub

    Public Sub ShowHideControls()
        If bsEscrowRecurringPayments.Position >= 0 Then
            ' Nothing changes when the list is empty, so the button keeps its last state.
            btnProcessRecurringPayment.Enabled = Not bsEscrowRecurringPayments.Current("AutoProcessEnabled")
        End If
    End Sub

    Private Sub btnViewProcessingLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewProcessingLog.Click
        ViewAutoProcessingLog()
    End Sub

    Public Sub ViewAutoProcessingLog()
        If bsEscrowRecurringPayments.Position >= 0 Then
            ' The selected charge's ID is handed to a modal log viewer.
            Dim ID As Integer = bsEscrowRecurringPayments.Current("ID")
            Dim frm As New frmViewRecurringChargesAutoProcessingLog
            frm.RecurringChargeRowID = ID
            frm.ShowDialog()
        End If
    End Sub

End Class
