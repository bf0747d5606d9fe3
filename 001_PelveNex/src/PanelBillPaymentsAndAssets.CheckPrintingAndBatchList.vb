' Prints vendor checks through DevExpress reports and builds batches of invoices by dragging
' properties between two grids. PrintCheck fills a BatchCheckPrinting report and shows its
' preview. After the preview closes it asks whether the check printed, and on Yes it may mark
' invoices paid through the General.VS service. The batch panel works differently: properties move
' from the vendor's property list (BSPropertyListBatch over dsPropertyListBatch) into
' dsBatchInvoiceList. Rows go there by drag or by MovePropertyToBatchList, and come back by
' dragging them the other way. The two grids share the downHitInfo field to track a drag in
' progress. btnConfirmAddBatch_Click sends the whole batch to AddInvoiceBatch.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI

Partial Public Class PanelBillPaymentsAndAssets
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns True only when the user confirms that the check printed and either
    ''' BatchInvoiceScreen is set or the invoice update succeeds. It returns False when validation
    ''' fails, when the user answers No, or when the update reports an error.
    ''' </summary>
    Public Function PrintCheck(ByVal Payee As String, ByVal PayeeAddress As String, ByVal AmountNumbers As Decimal, ByVal Memo As String, ByVal CheckNumber As Integer, ByVal PrintCheckNumber As Boolean, tbInvoices As DataTable, ByVal BatchInvoiceScreen As Boolean, PrintInvOrAccSetting As Integer) As Boolean

        ' A zero or negative amount is rejected before anything else happens, so no report is
        ' built.
        If AmountNumbers <= 0 Then
            General.MsgBoxDX("Can not print check for zero amount", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        ' Picks the column used for the account number. The batch screen's table carries
        ' AccountNumber, while other callers supply AccountReferenceNumber.
        Dim InvOrAccSettings As String = "AccountReferenceNumber"
        If BatchInvoiceScreen = True Then
            InvOrAccSettings = "AccountNumber"
        End If

        'apply check template
        Dim Amount As String
        ' The date and the amount in words are computed once and reused on the check and on both
        ' stubs, so all three always match.
        Dim FormattedDate As String = Format(Date.Now, "MMM dd, yyyy")
        Amount = General.DollarsToString(AmountNumbers, "", "", True)
        ' The payee check comes after the date and amount are formatted but before the wait cursor
        ' is set, so an early return leaves the cursor unchanged.
        If Payee = "" Then
            General.MsgBoxDX("Please enter 'Payable To'", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim RP As New BatchCheckPrinting
        ' Only the "Alternate" check type repositions the labels. Any other text keeps the
        ' positions set in the report designer.
        Select Case cmbCheckType.Text
            Case "Alternate"
                RP.lblCheckNumber.LeftF = 1762
                RP.lblCheckNumber.TopF = 174
                RP.lblPayableTo.LeftF = 250
                RP.lblPayableTo.TopF = 331
                RP.lblAmountWords.LeftF = 250
                RP.lblAmountWords.TopF = 399
                RP.lblDate.LeftF = 1471
                RP.lblDate.TopF = 360
                RP.lblAmountNumbers.LeftF = 1762
                RP.lblAmountNumbers.TopF = 407
                RP.txtAddress.LeftF = 250
                RP.txtAddress.TopF = 478
                RP.lblMemo.LeftF = 205
                RP.lblMemo.TopF = 705
        End Select
        ' The document is built once here and rebuilt further down after all texts and visibility
        ' flags have been set.
        RP.CreateDocument()

        'set top margin
        RP.TopMarginBand1.HeightF = Me.txtVOffset.Value * 10

        ' These are the main check fields. The _1 and _2 labels repeat the payee, amount and date
        ' on the two stubs.
        RP.lblDate.Text = FormattedDate
        RP.lblPayableTo.Text = Payee
        RP.lblAmountNumbers.Text = Format(AmountNumbers, "0.00")
        RP.lblAmountWords.Text = Amount
        RP.lblMemo.Text = Memo
        RP.lblCheckNumber.Text = CheckNumber
        RP.txtAddress.Text = PayeeAddress

        RP.CheckPayableTo_1.Text = Payee
        RP.lblAmount_1.Text = Format(AmountNumbers, "0.00")
        RP.lblDate_1.Text = FormattedDate

        'Reset data grid
        For X = 1 To 10
            ' Rows 1 to 10 of every table are blanked first, so no text from the designer survives
            ' into a check. Row 0 is never touched here.
            RP.XrTable1.Rows(X).Cells(0).Text = ""
            RP.XrTable1.Rows(X).Cells(1).Text = ""
            RP.XrTable1.Rows(X).Cells(2).Text = ""
            RP.XrTable2.Rows(X).Cells(0).Text = ""
            RP.XrTable2.Rows(X).Cells(1).Text = ""
            RP.XrTable2.Rows(X).Cells(2).Text = ""
            RP.XrTable3.Rows(X).Cells(0).Text = ""
            RP.XrTable3.Rows(X).Cells(1).Text = ""
            RP.XrTable3.Rows(X).Cells(2).Text = ""
            RP.XrTable4.Rows(X).Cells(0).Text = ""
            RP.XrTable4.Rows(X).Cells(1).Text = ""
            RP.XrTable4.Rows(X).Cells(2).Text = ""
        Next
        ' Tables 2 and 4 hold invoices 11 to 20, so they are hidden when there are 10 or fewer
        ' invoices.
        If tbInvoices.Rows.Count < 11 Then
            RP.XrTable2.Visible = False
            RP.XrTable4.Visible = False
        Else
            RP.XrTable2.Visible = True
            RP.XrTable4.Visible = True
        End If


        'Loop through payment list to add in data
        Dim Overflow As Boolean = False
        Dim InvCount As Integer = 0
        Dim NumInvoice As Integer = tbInvoices.Rows.Count
        ' Up to 20 invoices fit on the stubs. Tables 1 and 3 carry the same first ten, one for
        ' each stub, and tables 2 and 4 carry the next ten. For example, 14 invoices fill rows 1
        ' to 10 of tables 1 and 3 and rows 1 to 4 of tables 2 and 4.
        If NumInvoice <= 20 Then
            Overflow = False
            For Each r As DataRow In tbInvoices.Rows
                'Work out which number to display
                Dim InvNum As String = r("InvoiceNumber").ToString.Trim
                Dim AccNum As String = r(InvOrAccSettings).ToString.Trim
                Dim DisplayNum As String = ""
                ' With setting 0 the invoice number is shown, falling back to the account number
                ' when the invoice number is blank. Any other setting always shows the account
                ' number.
                If PrintInvOrAccSetting = 0 Then
                    If InvNum <> "" Then
                        DisplayNum = InvNum
                    Else
                        DisplayNum = AccNum
                    End If
                Else
                    DisplayNum = AccNum
                End If
                InvCount = InvCount + 1
                If InvCount <= 10 Then
                    RP.XrTable1.Rows(InvCount).Cells(0).Text = r("MCPropertyName")
                    RP.XrTable1.Rows(InvCount).Cells(1).Text = DisplayNum
                    ' Val reads the leading number of the text and gives 0 if there is none, so a
                    ' missing amount prints as 0.00.
                    RP.XrTable1.Rows(InvCount).Cells(2).Text = Format(Val(r("Amount").ToString), "0.00")
                    RP.XrTable3.Rows(InvCount).Cells(0).Text = r("MCPropertyName")
                    RP.XrTable3.Rows(InvCount).Cells(1).Text = DisplayNum
                    RP.XrTable3.Rows(InvCount).Cells(2).Text = Format(Val(r("Amount").ToString), "0.00")
                End If
                ' InvCount - 10 maps invoice 11 to row 1 of the second pair of tables.
                If InvCount > 10 And InvCount <= 20 Then
                    RP.XrTable2.Rows(InvCount - 10).Cells(0).Text = r("MCPropertyName")
                    RP.XrTable2.Rows(InvCount - 10).Cells(1).Text = DisplayNum
                    RP.XrTable2.Rows(InvCount - 10).Cells(2).Text = Format(Val(r("Amount").ToString), "0.00")
                    RP.XrTable4.Rows(InvCount - 10).Cells(0).Text = r("MCPropertyName")
                    RP.XrTable4.Rows(InvCount - 10).Cells(1).Text = DisplayNum
                    RP.XrTable4.Rows(InvCount - 10).Cells(2).Text = Format(Val(r("Amount").ToString), "0.00")
                End If
            Next
            RP.lblWarning.Visible = False
        Else
            ' With more than 20 invoices all four tables are hidden and the warning label is shown
            ' instead. The full list is printed on the overflow page added below.
            Overflow = True
            RP.XrTable1.Visible = False
            RP.XrTable2.Visible = False
            RP.XrTable3.Visible = False
            RP.XrTable4.Visible = False
            RP.lblWarning.Visible = True
        End If

        'apply duplicate info
        RP.CheckPayableTo_2.Text = Payee
        RP.lblAmount_2.Text = Format(AmountNumbers, "0.00")
        RP.lblDate_2.Text = FormattedDate

        'hide check number if necessary
        If PrintCheckNumber = True Then
            ' The check number label is hidden rather than blanked, so its text is still set.
            RP.lblCheckNumber.Visible = True
        Else
            RP.lblCheckNumber.Visible = False
        End If
        RP.DesignerOptions.ShowPrintingWarnings = False
        RP.PaperKind = Printing.PaperKind.Letter

        're run create document
        RP.CreateDocument()

        'if neccesary add the overflow page
        If Overflow = True Then
            ' The overflow pages are added only after the final CreateDocument, because rebuilding
            ' the main document would regenerate its page list.
            Dim OverFlowPage As New BatchCheckOverflowPage()

            OverFlowPage.txtVendor.Text = Payee
            OverFlowPage.txtCompany.Text = General.eUser.MCCompanyName
            OverFlowPage.txtCheckNumber.Text = CheckNumber
            ' UseAccountNumber follows the same rule as PrintInvOrAccSetting in the stub loop: 0
            ' means invoice numbers first.
            If PrintInvOrAccSetting = 0 Then
                OverFlowPage.UseAccountNumber.Value = False
            Else
                OverFlowPage.UseAccountNumber.Value = True
            End If

            ' The overflow report is bound to the whole invoice table. Its CreateDocument call
            ' evaluates that data into pages, which are then appended to RP.
            OverFlowPage.DataSource = tbInvoices   'assign the datasource

            'fire createdoc method, it will cause the datasource to be evaluated
            OverFlowPage.CreateDocument()

            ' apply the pages and merge to the main report
            RP.Pages.AddRange(OverFlowPage.Pages)
        End If

        RP.DesignerOptions.ShowPrintingWarnings = False
        RP.PrintingSystem.ShowMarginsWarning = False

        ' The ribbon preview is a modal dialog, so disposing the report afterwards happens only
        ' after the user has closed it.
        RP.ShowRibbonPreviewDialog()
        RP.Dispose()

        'ask if the check printed ok
        Me.Cursor = Cursors.Default
        Dim UpdateInvOK As String = ""
        ' The check is never assumed to have printed. Only a Yes answer leads to any change in
        ' invoice status.
        If General.MsgBoxDX("Did the check print successfully?" & vbNewLine & vbNewLine & _
                 "If you select 'Yes' then the invoices will be flagged as paid and paid date set to today." & vbNewLine & vbNewLine & _
                 "If you select 'No' then the invoice status will not be updated and will still show as unpaid.", "Print Check", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' On the batch screen a Yes returns True at once, without calling UpdateInvoiceBatch.
            If BatchInvoiceScreen Then
                Return True
            End If

            'update each invoice by marking as paid
            UpdateInvOK = General.VS.UpdateInvoiceBatch(General.Username, General.Password, General.UserID, SelectedInvoiceList, CheckNumber)
            ' UpdateInvoiceBatch reports success with an empty string and failure with error text.
            ' It is sent SelectedInvoiceList, not tbInvoices. On success the invoice list is
            ' reloaded so the new paid status shows.
            If UpdateInvOK = "" Then
                GetInvoices()
                Return True
            Else
                General.MsgBoxDX("Error updating invoice status. One or more invoices were not flagged as paid." & vbNewLine & UpdateInvOK, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

        End If

        Return False
    End Function
    ''' <summary>
    ''' Any exception is reported and the method exits, so the add-batch panel is shown only when
    ''' the Try block completes.
    ''' </summary>
    Private Sub btnAddBatch_Click(sender As Object, e As EventArgs) Handles btnAddBatch.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting properties: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        ShowAddbatchPanel()


    End Sub
    ''' <summary>
    ''' Swaps the add-batch group in for the invoice report grid and its toolbar. Suspending layout
    ''' applies all three visibility changes in one layout pass.
    ''' </summary>
    Sub ShowAddbatchPanel()
        Me.SuspendLayout()
        grpAddBatch.Visible = True
        pnlInvoiceReportToolBar.Visible = False
        GridInvoiceReport.Visible = False
        Me.ResumeLayout()
    End Sub
    Sub HideAddBatchPanel()
        Me.SuspendLayout()
        grpAddBatch.Visible = False
        pnlInvoiceReportToolBar.Visible = True
        GridInvoiceReport.Visible = True
        Me.ResumeLayout()
    End Sub
    Private Sub btnCancelAddBatch_Click(sender As Object, e As EventArgs) Handles btnCancelAddBatch.Click
        HideAddBatchPanel()
    End Sub
    ''' <summary>
    ''' Demo accounts and empty batches stop here, before the confirmation prompt.
    ''' </summary>
    Private Sub btnConfirmAddBatch_Click(sender As Object, e As EventArgs) Handles btnConfirmAddBatch.Click
        If General.DemoMode Then
            General.MsgBoxDX("As you are using the demo account, this batch of invoices will not be created", "Demo mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Both checks are needed: a dataset with no table at all would make Tables(0) throw.
        If dsBatchInvoiceList.Tables.Count = 0 Then
            General.MsgBoxDX("You need to add at least 1 property in to the list to process", "Process batch", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If dsBatchInvoiceList.Tables(0).Rows.Count = 0 Then
            General.MsgBoxDX("You need to add at least 1 property in to the list to process", "Process batch", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If General.MsgBoxDX("This will create an invoice entry for each property you have added to the list." & vbNewLine & vbNewLine & "Would you like to continue?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor
                ' AddInvoiceBatch returns an empty string on success. The batch check number is
                ' trimmed, and the flag-as-paid choice goes with the whole batch.
                Dim ErrMsg As String = General.VS.AddInvoiceBatch(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID, dsBatchInvoiceList, txtBatchCheckNumber.EditValue.ToString.Trim, ckBatchFlagAsPaid.Checked)
                Me.Cursor = Cursors.Default
                ' An error message is shown, but the code then goes on to refresh the invoices and
                ' clear the batch screen either way.
                If ErrMsg <> "" Then
                    General.MsgBoxDX("Error processing invoice batch: " & ErrMsg, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                'update invoice panel...
                GetInvoices()
                HideAddBatchPanel()
                'you can now clear down the batch invoices screen....
                ClearBatchInvoiceScreen()
                ckViewLatestBatchOnly.Checked = True
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error processing invoice batch: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

        ' Runs on every path, so the panel also closes when the user answers No or after an
        ' exception.
        HideAddBatchPanel()
    End Sub
    ''' <summary>
    ''' Assumes both datasets already hold a table at index 0. Resetting the vendor to 0 also makes
    ''' gridInvoiceBatch_DragOver refuse drops until a vendor is chosen again.
    ''' </summary>
    Sub ClearBatchInvoiceScreen(Optional ResetVendor As Boolean = True)
        dsBatchInvoiceList.Tables(0).Rows.Clear()
        dsPropertyListBatch.Tables(0).Rows.Clear()
        If ResetVendor = True Then gleVendor.EditValue = 0
        txtDefaultAmount.Text = 0
        ckDefaultApplyToEscrow.Checked = False
        txtDefaultInvoiceNumber.Text = ""
        ckBatchFlagAsPaid.Checked = False
        txtBatchCheckNumber.Text = ""
        txtBatchMemo.Text = ""
        txtBatchCheckPayableTo.Text = ""
        ckBatchPrintOnCheck.Checked = False
        lblBatchCheckTotal.Text = "0.00"
    End Sub
    ''' <summary>
    ''' Remembers where the left button went down, but only on a data row. Non-negative row handles
    ''' exclude group and other special rows, so clicks elsewhere never start a drag.
    ''' </summary>
    Private Sub gridviewPropertyInvoiceBatchList_MouseDown(sender As Object, e As MouseEventArgs) Handles gridviewPropertyInvoiceBatchList.MouseDown
        Dim View As GridView = sender
        downHitInfo = Nothing
        Dim hi As GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))
        If e.Button = MouseButtons.Left And hi.RowHandle >= 0 Then
            downHitInfo = hi
        End If
    End Sub
    ''' <summary>
    ''' A drag starts only once the pointer leaves a DragSize rectangle centred on the press point.
    ''' For example, with a 4 by 4 drag size and a press at (100,50), the rectangle spans 98 to 102
    ''' across and 48 to 52 down.
    ''' </summary>
    Private Sub gridviewPropertyInvoiceBatchList_MouseMove(sender As Object, e As MouseEventArgs) Handles gridviewPropertyInvoiceBatchList.MouseMove
        Dim View As GridView = sender
        If e.Button = MouseButtons.Left And Not downHitInfo Is Nothing Then
            Dim DragRect As Rectangle
            Dim dragSize As Size = SystemInformation.DragSize
            DragRect = New Rectangle(New Point(downHitInfo.HitPoint.X - dragSize.Width / 2, _
              downHitInfo.HitPoint.Y - dragSize.Height / 2), dragSize)
            If Not DragRect.Contains(New Point(e.X, e.Y)) Then
                Dim row As DataRow = View.GetDataRow(downHitInfo.RowHandle)
                View.GridControl.DoDragDrop(row, DragDropEffects.Move)
                downHitInfo = Nothing
                ' The payload is the DataRow itself. Marking the event handled stops the grid's
                ' own mouse handling for this move, and clearing downHitInfo stops a second drag
                ' starting from the same press.
                DXMouseEventArgs.GetMouseArgs(e).Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drops are accepted only from another table, so dragging a batch row onto its own grid does
    ''' nothing.
    ''' </summary>
    Private Sub gridInvoiceBatch_DragDrop(sender As Object, e As DragEventArgs) Handles gridInvoiceBatch.DragDrop
        Dim grid As GridControl = sender
        Dim destDataTable As DataTable = CType(grid.DataSource, DataTable)
        Dim srcRow As DataRow = CType(e.Data.GetData(GetType(DataRow)), DataRow)
        If srcRow IsNot Nothing And destDataTable IsNot Nothing _
           And srcRow.Table IsNot destDataTable Then
            ' MovePropertyToBatchList works on the current row of BSPropertyListBatch, not on
            ' srcRow.
            MovePropertyToBatchList()
        End If
    End Sub
    Private Sub gridInvoiceBatch_DragOver(sender As Object, e As DragEventArgs) Handles gridInvoiceBatch.DragOver
        ' A move is offered only when a vendor is selected, because each new batch row records the
        ' vendor ID as ContactID.
        If gleVendor.EditValue > 0 And e.Data.GetDataPresent(GetType(DataRow)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same drag start logic as the property list grid, so batch rows can be dragged back.
    ''' </summary>
    Private Sub gridViewInvoiceBatch_MouseDown(sender As Object, e As MouseEventArgs) Handles gridViewInvoiceBatch.MouseDown
        Dim View As GridView = sender
        downHitInfo = Nothing
        Dim hi As GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))
        If e.Button = MouseButtons.Left And hi.RowHandle >= 0 Then
            downHitInfo = hi
        End If
    End Sub
    Private Sub gridViewInvoiceBatch_MouseMove(sender As Object, e As MouseEventArgs) Handles gridViewInvoiceBatch.MouseMove
        Dim View As GridView = sender
        If e.Button = MouseButtons.Left And Not downHitInfo Is Nothing Then
            Dim DragRect As Rectangle
            Dim dragSize As Size = SystemInformation.DragSize
            DragRect = New Rectangle(New Point(downHitInfo.HitPoint.X - dragSize.Width / 2, _
              downHitInfo.HitPoint.Y - dragSize.Height / 2), dragSize)
            If Not DragRect.Contains(New Point(e.X, e.Y)) Then
                Dim row As DataRow = View.GetDataRow(downHitInfo.RowHandle)
                View.GridControl.DoDragDrop(row, DragDropEffects.Move)
                downHitInfo = Nothing
                DXMouseEventArgs.GetMouseArgs(e).Handled = True
            End If
        End If
    End Sub
    Private Sub gridPropertyInvoiceBatchList_DragDrop(sender As Object, e As DragEventArgs) Handles gridPropertyInvoiceBatchList.DragDrop

        'get the property ID for the dragged item
        Dim srcRow As DataRow = CType(e.Data.GetData(GetType(DataRow)), DataRow)

        ' Only rows dragged from the batch grid are handled, so a property-list row dropped on its
        ' own grid is ignored.
        If Not srcRow Is Nothing AndAlso srcRow.Table Is gridInvoiceBatch.DataSource Then

            'get the ID of the dragged item
            Dim PID As Integer = srcRow("PropertyID")

            'remove from this table...
            srcRow.Delete()

            'now find row in other table and remove from added state
            For Each r As DataRow In dsPropertyListBatch.Tables(0).Rows
                ' Resets the Added flag to 0 on the matching property, undoing the -1 set when it
                ' was moved. The loop stops at the first matching ID.
                If r("ID") = PID Then
                    r("Added") = 0
                    Exit For
                End If
            Next

            'now calculate balance again
            CalculateBatchCheckTotal()

        End If

    End Sub

    ''' <summary>
    ''' Any dragged DataRow is offered a move here. The drop handler filters by source table.
    ''' </summary>
    Private Sub gridPropertyInvoiceBatchList_DragOver(sender As Object, e As DragEventArgs) Handles gridPropertyInvoiceBatchList.DragOver
        If e.Data.GetDataPresent(GetType(DataRow)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Sub MovePropertyToBatchList()
        ' A negative position means the list is empty or has no current row, so nothing is added.
        If Me.BSPropertyListBatch.Position >= 0 Then
            'Add property to batch
            Dim InvoiceNumber As String = txtDefaultInvoiceNumber.Text
            Dim AccountNumber As String = txtDefaultAccountNumber.Text
            ' Val reads only the leading number, so "12.50abc" gives 12.5 and "1,200" gives 1.
            Dim Amount As Decimal = Val(txtDefaultAmount.Text)
            Dim InvReceived As Date = General.ConvertDateKindToUnspecified(dteDefaultInvoiceReceived.EditValue)
            Dim InvDue As Date = General.ConvertDateKindToUnspecified(dteDefaultInvoiceDue.EditValue)
            Dim VendorID As Integer = gleVendor.EditValue
            Dim SendToEscrow As Integer = ckDefaultApplyToEscrow.EditValue
            Dim OwnerAccStatementDate As Date = General.ConvertDateKindToUnspecified(dteDefaultSendToEscrow.EditValue)
            Dim NewRow As DataRow = dsBatchInvoiceList.Tables(0).NewRow()
            ' Each batch row takes the property ID, name and category from the current property
            ' and every other value from the default fields. Description starts empty.
            NewRow("PropertyID") = Me.BSPropertyListBatch.Current("ID")
            NewRow("MCPropertyName") = Me.BSPropertyListBatch.Current("MCPropertyName").ToString
            NewRow("InvoiceNumber") = InvoiceNumber
            NewRow("AccountNumber") = AccountNumber
            NewRow("Amount") = Amount
            NewRow("InvoiceReceivedDate") = InvReceived
            NewRow("InvoiceDueDate") = InvDue
            NewRow("ContactID") = VendorID
            NewRow("CategoryID") = Me.BSPropertyListBatch.Current("CategoryID")
            NewRow("SendToOwnerAccount") = SendToEscrow
            NewRow("OwnerAccountStatementDate") = OwnerAccStatementDate
            NewRow("Description") = ""
            dsBatchInvoiceList.Tables(0).Rows.Add(NewRow)
            'Remove property from grid
            Me.BSPropertyListBatch.Current("Added") = -1
            Me.BSPropertyListBatch.EndEdit()
            Me.BSPropertyListBatch.ResetBindings(False)
            CalculateBatchCheckTotal()
        End If
    End Sub
    ''' <summary>
    ''' Choosing a vendor replaces the property list with the vendor's properties and also starts a
    ''' fresh, empty batch list.
    ''' </summary>
    Sub FetchBatchPropertyList()
        Me.Cursor = Cursors.WaitCursor
        Dim VendorID As Integer = gleVendor.EditValue
        dsPropertyListBatch = General.VS.GetPropertyListForBatchInvoices(General.Username, General.Password, General.UserID, VendorID)
        BSPropertyListBatch.DataSource = dsPropertyListBatch.Tables(0)
        BSPropertyListBatch.Sort = "MCPropertyName"
        ' Clearing first prevents a second binding on EditValue. The new binding makes the default
        ' account number follow the current property's AccountReference.
        txtDefaultAccountNumber.DataBindings.Clear()
        txtDefaultAccountNumber.DataBindings.Add("EditValue", Me.BSPropertyListBatch, "AccountReference")

        'clear invoice list down
        BindBatchInvoiceList()
        Me.Cursor = Cursors.Default
    End Sub
    Sub BindBatchInvoiceList()
        ' Replaces the dataset rather than clearing rows, so the grid is rebound to the new table.
        dsBatchInvoiceList = CreateBathInvoiceListDS()
        gridInvoiceBatch.DataSource = dsBatchInvoiceList.Tables(0)
    End Sub


End Class
