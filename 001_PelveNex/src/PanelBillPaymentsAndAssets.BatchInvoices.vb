' Runs the batch-invoice side of the bills panel. It builds the empty schema for a batch invoice
' list. Choosing a vendor in gleVendor fills the payable-to name and loads that vendor's
' properties into dsPropertyListBatch, and the user moves those properties into the batch list one
' at a time or all at once. The batch total, held in lblBatchCheckTotal, is refreshed as grid rows
' are edited, and that label is read back as the amount when the batch check is printed.
' Separately, the invoice focused in BSInvoices can be posted to the owner account as a negative
' escrow payment dated from dteOwnerAccountDate.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class PanelBillPaymentsAndAssets
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns a new DataSet holding one empty "InvoiceList" table with typed columns; it has no
    ''' primary key and no rows.
    ''' </summary>
    Public Function CreateBathInvoiceListDS() As DataSet
        Dim t1 As New DataTable
        t1.TableName = "InvoiceList"
        t1.Columns.Add(New DataColumn("PropertyID", GetType(Integer)))
        t1.Columns.Add(New DataColumn("MCPropertyName", GetType(String)))
        t1.Columns.Add(New DataColumn("InvoiceNumber", GetType(String))) 'Stores the invoice number for the invoice
        t1.Columns.Add(New DataColumn("AccountNumber", GetType(String))) 'Stores the Account number for the invoice
        t1.Columns.Add(New DataColumn("Amount", GetType(Decimal)))
        t1.Columns.Add(New DataColumn("InvoiceReceivedDate", GetType(DateTime)))
        t1.Columns.Add(New DataColumn("InvoiceDueDate", GetType(DateTime)))
        t1.Columns.Add(New DataColumn("ContactID", GetType(Integer))) 'Stores the ContactID for the vendor.
        t1.Columns.Add(New DataColumn("CategoryID", GetType(Integer)))
        t1.Columns.Add(New DataColumn("Description", GetType(String)))
        t1.Columns.Add(New DataColumn("OwnerAccountStatementDate", GetType(DateTime))) 'Chosen date to send to owner account on check.
        t1.Columns.Add(New DataColumn("SendToOwnerAccount", GetType(Integer))) 'If check box is checked then show as sent to owner account

        Dim ds As New DataSet

        ds.Tables.Add(t1)
        ' DateTimeMode is set while the table is still empty, so serialising the DataSet carries
        ' these dates with no time-zone offset and does not shift them.
        ds.Tables(0).Columns("InvoiceReceivedDate").DateTimeMode = DataSetDateTime.Unspecified
        ds.Tables(0).Columns("InvoiceDueDate").DateTimeMode = DataSetDateTime.Unspecified
        ds.Tables(0).Columns("OwnerAccountStatementDate").DateTimeMode = DataSetDateTime.Unspecified

        Return ds
    End Function

    'Batch payment invoices of the same vendor going to 1 owner
    Private Sub BSPropertyListBatch_CurrentChanged(sender As Object, e As EventArgs) Handles BSPropertyListBatch.CurrentChanged
        ' Changing the current property in the batch source blanks the default invoice number, so
        ' a number typed for one property is not carried to the next.
        txtDefaultInvoiceNumber.Text = ""
    End Sub

    Private Sub btnMoveToVendorList_Click(sender As Object, e As EventArgs) Handles btnMoveToVendorList.Click
        MovePropertyToBatchList()
    End Sub

    Private Sub btnMoveAllToVendorList_Click(sender As Object, e As EventArgs) Handles btnMoveAllToVendorList.Click
        If General.MsgBoxDX("This will move all properties in to the invoice list. Are you sure you want to do this?", "Move all", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The loop ends only when Position drops below zero, which means BSPropertyListBatch
            ' is empty, so each MovePropertyToBatchList call has to take the current property out
            ' of that source or this never ends.
            While BSPropertyListBatch.Position >= 0
                MovePropertyToBatchList()
            End While
        End If
    End Sub

    Private Sub ckApplyToEscrow_CheckedChanged(sender As Object, e As EventArgs) Handles ckDefaultApplyToEscrow.CheckedChanged
        ' The default send-to-escrow date can be edited only while default apply-to-escrow is
        ' ticked.
        dteDefaultSendToEscrow.Enabled = ckDefaultApplyToEscrow.Checked
    End Sub

    Private Sub gleVendor_EditValueChanged(sender As Object, e As EventArgs) Handles gleVendor.EditValueChanged
        ' Val turns a blank or non-numeric selection into 0, which goes to the branch that empties
        ' the property list.
        Dim intContactid As Integer = Val(gleVendor.EditValue)
        If intContactid > 0 Then
            ' Rows.Find needs a primary key on the contact summary table that matches the contact
            ' ID.
            Dim dr As DataRow = dsContactSummary.Tables(0).Rows.Find(intContactid)
            Dim strCheckPayableTo As String = dr("CheckPayableTo")
            txtBatchCheckPayableTo.Text = strCheckPayableTo
            FetchBatchPropertyList()
        Else
            ' The count check keeps this from indexing a table that has not been loaded yet.
            If dsPropertyListBatch.Tables.Count = 1 Then
                dsPropertyListBatch.Tables(0).Rows.Clear()
            End If
        End If
    End Sub

    Private Sub txtBatchCheckNumber_Click(sender As Object, e As EventArgs) Handles txtBatchCheckNumber.Click
        txtBatchCheckNumber.SelectAll()
    End Sub

    ''' <summary>
    ''' This also runs on the payee's EditValueChanged, when its Text already holds the value from
    ''' after the edit.
    ''' </summary>
    Private Sub txtBatchCheckNumber_EditValueChanged(sender As Object, e As EventArgs) Handles txtBatchCheckNumber.EditValueChanged, txtBatchCheckPayableTo.EditValueChanged
        ' The print-on-check box depends only on a check number being present, but the print
        ' button also needs a non-blank payable-to name.
        Dim check As String = txtBatchCheckNumber.EditValue.ToString.Trim
        If check = "" Then
            ckBatchPrintOnCheck.Enabled = False
        Else
            ckBatchPrintOnCheck.Enabled = True
        End If
        If check <> "" And txtBatchCheckPayableTo.Text.Trim <> "" Then
            btnBatchPrintCheck.Enabled = True
        Else
            btnBatchPrintCheck.Enabled = False
        End If
    End Sub

    Public Function CalculateBatchCheckTotal() As Decimal
        Dim total As Decimal = 0
        ' Val on the text form turns a blank Amount into 0; for example, rows of 12.50, 7.5 and
        ' blank give a total of 20, shown as "20.00".
        For Each dr As DataRow In dsBatchInvoiceList.Tables(0).Rows
            total += Val(dr.Item("Amount").ToString)
        Next
        ' "#.00" shows a zero total as ".00", and btnBatchPrintCheck reads this label back as the
        ' check amount.
        lblBatchCheckTotal.Text = Format(total, "#.00")
        Return total
    End Function

    Private Sub gridViewInvoiceBatch_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gridViewInvoiceBatch.ValidateRow
        ' ValidatingEditor fires before the edited value reaches the row, so the total computed
        ' there reflects the old value, and this row-level recalculation picks up the committed
        ' one.
        CalculateBatchCheckTotal()
    End Sub

    Private Sub gridViewInvoiceBatch_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gridViewInvoiceBatch.ValidatingEditor
        CalculateBatchCheckTotal()
    End Sub

    Private Sub txtDefaultAmount_Click(sender As Object, e As EventArgs) Handles txtDefaultAmount.Click
        txtDefaultAmount.SelectAll()
    End Sub

    Private Sub gleVendor_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles gleVendor.EditValueChanging
        ' The warning appears only when a vendor was already chosen and the batch list has rows;
        ' setting Cancel keeps the old vendor and the batch unchanged.
        If Val(e.OldValue) <> 0 Then
            If dsBatchInvoiceList.Tables.Count = 1 AndAlso dsBatchInvoiceList.Tables(0).Rows.Count > 0 Then
                If General.MsgBoxDX("Changing the Vendor will clear any batch changes you may have already set below." & vbCrLf & vbCrLf & "Would you like to change the vendor?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ClearBatchInvoiceScreen(False)
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub btnBatchPrintCheck_Click(sender As Object, e As EventArgs) Handles btnBatchPrintCheck.Click
        ' The check address comes from the vendor contact, and the amount is parsed back from the
        ' total label rather than summed again here.
        Dim strAddress As String = GetAddressFromContactID(gleVendor.EditValue)
        Dim result As Boolean = PrintCheck(txtBatchCheckPayableTo.Text,
                                           strAddress,
                                CDec(Val(lblBatchCheckTotal.Text)),
                                txtBatchMemo.Text,
                                CInt(txtBatchCheckNumber.Text),
                                ckBatchPrintOnCheck.Checked,
                                dsBatchInvoiceList.Tables(0),
                                True,
                                radBatchCheckInvOrAcc.EditValue)
        ' Only a print that reports success ticks flag-as-paid.
        If result = True Then
            ckBatchFlagAsPaid.Checked = True
        End If
    End Sub

    Private Sub btnAddToOwnerAccount_Click(sender As Object, e As EventArgs) Handles btnAddToOwnerAccount.Click
        ' Nothing happens when no invoice row is selected.
        If BSInvoices.Position < 0 Then Exit Sub
        Dim txt As String = "This will apply the selected invoice as a debit to the Owner Account." & vbCrLf & vbCrLf & "If the date you have chosen falls within a month that has already been closed" & vbCrLf & "then the entry will appear on the 1st of the next open month." & vbCrLf & vbCrLf & "Would you like to apply this invoice to the Owner Account?"
        If General.MsgBoxDX(txt, "Apply to Owner Account", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim intPropertyID As Integer = BSInvoices.Current("PropertyID")
        Dim intCategoryID As Integer = BSInvoices.Current("CategoryID")
        Dim strInvoiceNumber As String = BSInvoices.Current("InvoiceNumber").ToString.Trim ' Invoice #
        Dim strAccountRef As String = BSInvoices.Current("AccountReferenceNumber").ToString.Trim ' Account #
        ' When the invoice number is blank the account reference is used instead, and the
        ' description is cut to 90 characters, so a 100-character reference keeps its first 84
        ' characters after "Ref # ".
        If strInvoiceNumber = "" Then
            strInvoiceNumber = strAccountRef
        End If
        Dim strDescription As String = Strings.Left("Ref # " & strInvoiceNumber, 90)
        Dim curAmount As Decimal = BSInvoices.Current("Amount")
        Dim intContactID As Integer = BSInvoices.Current("ContactID")
        Dim intInvoiceMasterID As Integer = BSInvoices.Current("ID")
        Try
            Cursor = Cursors.WaitCursor
            General.Status("Applying to Owner Account")
            ' The amount is negated so the payment posts as a debit (150.00 goes as -150.00), and
            ' the date is passed with Unspecified kind to match the unspecified dates used
            ' elsewhere.
            Dim strError As String = General.VS.EscrowAddPayment(General.Username,
                      General.Password,
                      General.UserID,
                      General.eUser.AccessControl.UserID,
                      intPropertyID,
                      General.ConvertDateKindToUnspecified(CDate(dteOwnerAccountDate.EditValue)),
                      intCategoryID,
                      strDescription,
                      Decimal.Negate(curAmount),
                      intContactID,
                      0,
                      0,
                      intInvoiceMasterID,
                      0,
                      0,
                      0,
                      5)

            ' The cursor is reset before the result is checked, and again in Catch, so it does not
            ' stay as the wait cursor.
            Cursor = Cursors.Default
            If strError = "" Then
                General.Status("Owner account updated")
                ' The grid reloads only after a successful post; on failure the status line is
                ' cleared and the service's message is shown.
                RefreshGrid()
            Else
                General.MsgBoxDX(strError, "Could not update Owner Account", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                General.Status("")
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            General.Status("")
            General.MsgBoxDX("Error: " & ex.Message, "Could not update Owner Account", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dteFrom.EditValueChanged

    End Sub

    Private Sub GridViewInvoices_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewInvoices.FocusedRowChanged
        If BSInvoices.Position >= 0 Then
            ' The owner-account date defaults to the focused invoice's payment due date, and
            ' btnAddToOwnerAccount posts with that date unless the user changes it.
            dteOwnerAccountDate.EditValue = BSInvoices.Current("DateInvoicePaymentDue")
        End If
    End Sub

    Private Sub ckViewLatestBatchOnly_CheckedChanged(sender As Object, e As EventArgs) Handles ckViewLatestBatchOnly.CheckedChanged
        SetFilter()
    End Sub

    Private Sub GridInvoiceReport_Click(sender As Object, e As EventArgs) Handles GridInvoiceReport.Click

    End Sub

    Private Sub txtInteger_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the spin as handled stops the spin buttons and arrow keys from changing the
        ' value.
        e.Handled = True
    End Sub

    Private Sub BSInvoices_CurrentChanged(sender As Object, e As EventArgs) Handles BSInvoices.CurrentChanged

    End Sub

    Private Sub btnClearBatchList_Click(sender As Object, e As EventArgs) Handles btnClearBatchList.Click
        Dim result As DialogResult = General.MsgBoxDX("Are you sure you want to clear the invoice batch list?", "Clear batch?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes Then
            ClearBatchInvoiceScreen(False)
            ' Setting the vendor to 0 and back re-fires its change handlers: the 0 pass clears the
            ' property list, and restoring the saved ID fills in payable-to and fetches the
            ' properties again.
            Dim intSaveContactID As Integer = gleVendor.EditValue
            gleVendor.EditValue = 0
            gleVendor.EditValue = intSaveContactID
            CalculateBatchCheckTotal()
        End If
    End Sub

    Private Sub btnPayOwner_Click(sender As Object, e As EventArgs) Handles btnPayOwner.Click
        Cursor = Cursors.WaitCursor
        ' The wait cursor covers only building the form; after the dialog closes, the panel
        ' switches to all properties and reloads invoices.
        Dim frmPayOwners As New frmPayOwners()
        Cursor = Cursors.Default
        frmPayOwners.ShowDialog()
        frmPayOwners.Dispose()
        radAllProperties.EditValue = 1
        GetInvoices()
    End Sub

    Private Sub btnVoid_Click(sender As Object, e As EventArgs)
    End Sub
End Class
