' Drives the invoice and asset tab of a billing panel. BSInvoices feeds one grid that shows either
' an invoice view or an asset/warranty view, and radSelectView chooses which. Switching views
' reapplies the row filter, swaps the grid's main view and resets the check-printing state.
' Selecting invoice rows rebuilds a count, a total, a payee address and a summary table of unpaid
' bills, and btnPrintCheck passes these with the check number and memo to PrintCheck. Button
' states follow the current row and the selection, so handlers that change data end by calling
' GetInvoices or UpdateSelection.
Imports WinFormHtmlEditor
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraTab
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraEditors.Repository
Imports System
Imports System.IO
Imports System.Collections.Generic
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing
Imports VintaSoft
Imports VintaSoft.TwainSdk
Imports VintaSoft.TwainSdk.Forms
Imports System.Management
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Public Class PanelBillPaymentsAndAssets
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnDeleteScan_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteScan.Click
        ' Position is -1 when the source is empty or filtered to nothing, so Current is only read
        ' when a row exists.
        If BSInvoices.Position >= 0 Then
            Dim InvoiceID As Integer = BSInvoices.Current("ID")
            Dim Response As String

            ' A row with no stored ImageURL has no scan to remove, so the method returns before
            ' the confirmation prompt.
            If BSInvoices.Current("ImageURL").ToString.Trim = "" Then Exit Sub

            If General.MsgBoxDX("Are you sure you want to remove the scaned image for invoice: " & BSInvoices.Current("Item").ToString.Trim & "?", "Delete scanned invoice", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            ' An empty response means success and any other text is shown as the error; the
            ' invoice is identified by the ID read before the prompt.
            Response = General.VS.DeleteInvoiceScan(General.Username, General.Password, General.UserID, General.PropertyID, InvoiceID)
            If Response <> "" Then
                General.MsgBoxDX("Error deleting scan: " & Response, "Error deleting scan", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                General.Status("Scanned invoice deleted")
            End If

            ' The list is reloaded in both outcomes so ImageURL and the button states match the
            ' server afterwards.
            GetInvoices()
        End If
    End Sub

    ''' <summary>
    ''' Runs on each current-row change and keeps the scan buttons consistent with whether the
    ''' current invoice has an image.
    ''' </summary>
    Private Sub BSInvoices_PositionChanged(sender As System.Object, e As System.EventArgs) Handles BSInvoices.PositionChanged
        'set the scanned invoice button
        If BSInvoices.Position >= 0 Then
            btnDeleteInvoice.Enabled = True
            btnScanInvoice.Enabled = True
            If BSInvoices.Current("ImageURL").ToString.Trim = "" Then
                btnViewInvoice.Enabled = False
                btnDeleteScan.Enabled = False
                btnScanInvoice.Text = "Add"
            Else
                btnViewInvoice.Enabled = True
                btnDeleteScan.Enabled = True
                btnScanInvoice.Text = "Replace"
            End If
        Else
            ' With no current row only these two buttons are switched off; the view and
            ' delete-scan buttons keep their last state.
            btnDeleteInvoice.Enabled = False
            btnScanInvoice.Enabled = False
        End If
    End Sub

    Private Sub radSelectView_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles radSelectView.SelectedIndexChanged
        SetInvoiceOrAssetView()
    End Sub

    Public Sub SetInvoiceOrAssetView()
        ' The filter is applied before the main view is swapped. EditValue 0 selects invoices and
        ' 1 selects assets; any other value leaves the view as it is but still disables check
        ' printing.
        SetFilter()

        Select Case radSelectView.EditValue
            Case 0
                'view an invoice only report
                GridInvoiceReport.MainView = GridViewInvoices
                tbPayCheck.PageEnabled = True

            Case 1
                'view a asset only report                
                GridInvoiceReport.MainView = GridViewAssetReport
                tbPayCheck.PageEnabled = False
        End Select
        btnPrintCheck.Enabled = False
        ' UpdateSelection only acts while the invoice view is the main view, so in the asset view
        ' the selection labels keep their last values.
        UpdateSelection()
    End Sub

    Public Sub SetFilter()
        ' "(1=1) " is a base that is always true, so every later clause can start with AND
        ' whichever ones are added. For example, view 0 with latest batch checked gives "(1=1) AND
        ' IncludeWarrantyDetails<>-1  and LastBatch=1 ".
        Dim strFilter As String = "(1=1) "

        'do we want to see invoices only or assets/warrantees only
        Select Case radSelectView.EditValue
            Case 0 'invoices - so don't show any asset data
                ' Rows with IncludeWarrantyDetails = -1 are the warranty rows, so the invoice view
                ' excludes them and the asset view keeps only them.
                strFilter &= "AND IncludeWarrantyDetails<>-1 "

            Case 1 'assets - so only show warranty data
                strFilter &= "AND IncludeWarrantyDetails=-1 "
        End Select

        If ckViewLatestBatchOnly.Checked = True Then
            strFilter &= " and LastBatch=1 "
        End If

        BSInvoices.Filter = strFilter

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As System.EventArgs) Handles btnRefresh.Click
        RefreshGrid()
    End Sub

    Public Sub RefreshGrid()
        ' Check printing stays off until a new selection turns it back on through UpdateSelection.
        btnPrintCheck.Enabled = False
        GetInvoices()
    End Sub

    ''' <summary>
    ''' One handler serves a double-click on either grid view and the View button, so all three open
    ''' the scan through ViewScan.
    ''' </summary>
    Private Sub GridViewAssetReport_DoubleClick(sender As Object, e As System.EventArgs) Handles GridViewAssetReport.DoubleClick, btnViewInvoice.Click, GridViewInvoices.DoubleClick
        ViewScan()
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        ' The CR+LF pairs split the subtitle into three header lines: the property, the start date
        ' and the end date.
        Dim SubTitle As String = "Property: " + frmCylavio.PL.Text + Chr(13) + Chr(10) + _
            "From: " + Format(dteFrom.EditValue, "dd MMM yyyy") + Chr(13) + Chr(10) + _
            "To: " + Format(dteTo.EditValue, "dd MMM yyyy")
        Dim ReportType As String = ""
        Select Case radSelectView.EditValue
            Case 0
                ReportType = "Invoices / Bills"
            Case 1
                ReportType = "Assets / Warranties"
        End Select

        ' "[Date Printed]" is a header token that the printing library replaces with the print
        ' date.
        Dim Footer As String = "Print Date: [Date Printed]"

        Dim PHF As PageHeaderFooter
        PHF = TryCast(PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)
        ' The three strings fill the left, centre and right areas of the page header.
        PHF.Header.Content.AddRange(New String() {SubTitle, ReportType, Footer})
        PHF.Header.LineAlignment = BrickAlignment.Center
        PrintableComponentLink1.CreateDocument()
        'used for all printing
        PrintableComponentLink1.ShowPreview()
        ' AddRange appends, so the content is cleared after the document is built; otherwise the
        ' next print would add a second set of entries.
        PHF.Header.Content.Clear()
    End Sub

    Private Sub btnResetView_Click(sender As Object, e As System.EventArgs) Handles btnResetView.Click
        If General.MsgBoxDX("This will reset the current view back to default settings, including grouping, sorting and visible columns. Are you sure you would like to reset?", "Reset View", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Select Case radSelectView.EditValue
                Case 0
                    ' A default layout is restored only if its file exists; otherwise the current
                    ' layout stays unchanged.
                    If File.Exists(General.ApplicationDataFolder & "InvoiceLayoutDefault.xml") Then GridViewInvoices.RestoreLayoutFromXml(General.ApplicationDataFolder + "InvoiceLayoutDefault.xml")
                Case 1
                    If File.Exists(General.ApplicationDataFolder & "AssetLayoutDefault.xml") Then GridViewAssetReport.RestoreLayoutFromXml(General.ApplicationDataFolder + "AssetLayoutDefault.xml")
            End Select

            Try
                'set the property name column
                Select Case radAllProperties.EditValue
                    Case 0
                        GridViewInvoices.Columns("MCPropertyName").Visible = False
                    Case 1
                        GridViewInvoices.Columns("MCPropertyName").Visible = True
                        GridViewInvoices.Columns("MCPropertyName").VisibleIndex = 0
                End Select
            Catch ex As Exception

            End Try
            btnPrintCheck.Enabled = False
            UpdateSelection()
        End If
    End Sub

    Private Sub GridViewInvoices_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewInvoices.CustomColumnDisplayText
        Try
            ' Unpaid rows show a blank payment date, so only paid invoices display one.
            If e.Column.FieldName = "DateInvoicePaid" Then
                Dim paid As Boolean = GridViewInvoices.GetRowCellValue(e.RowHandle, "InvoicePaid")
                If paid = False Then e.DisplayText = ""
            End If
        Catch ex As Exception

        End Try

        If e.Column.FieldName = "CheckNumber" Then
            Try
                ' A check number of 0 shows blank, and a value that can't convert to Integer, such
                ' as DBNull, throws into the Catch, which also blanks it.
                Dim CheckNumber As Integer = GridViewInvoices.GetRowCellValue(e.RowHandle, "CheckNumber")
                If CheckNumber = 0 Then
                    e.DisplayText = ""
                End If
            Catch ex As Exception
                e.DisplayText = ""
            End Try
        End If

    End Sub

    Private Sub GridViewInvoices_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewInvoices.RowStyle
        Dim view As GridView = CType(sender, GridView)
        ' Negative handles are not data rows and are skipped. An unpaid row turns red once its due
        ' date is at or before now and green if it falls due within seven days. For example, at 10
        ' Mar 09:00 a bill due 15 Mar is green and one due 10 Mar 00:00 is red.
        If e.RowHandle >= 0 Then
            Dim paid As Boolean = GridViewInvoices.GetRowCellValue(e.RowHandle, "InvoicePaid")
            Dim duedate As DateTime = GridViewInvoices.GetRowCellValue(e.RowHandle, "DateInvoicePaymentDue")

            If paid = False Then
                If duedate <= Date.Now Then
                    e.Appearance.ForeColor = Color.Red
                ElseIf duedate <= DateAdd(DateInterval.Day, 7, Date.Now) Then
                    e.Appearance.ForeColor = Color.Green
                End If
            End If
        End If
    End Sub


    Private Sub GridViewInvoices_SelectionChanged(sender As System.Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewInvoices.SelectionChanged

        'set the status for the add to owner account button
        If GridViewInvoices.SelectedRowsCount = 1 Then
            btnAddToOwnerAccount.Enabled = True
            dteOwnerAccountDate.Enabled = True
        Else
            btnAddToOwnerAccount.Enabled = False
            dteOwnerAccountDate.Enabled = False
        End If

        UpdateSelection()
    End Sub

    Public Sub UpdateSelection()
        Dim rows() As DataRow
        Dim RowIndex As Integer
        Dim row As DataRow
        Dim ContactID As Integer
        Dim TotalAmount As Decimal
        Dim Count As Integer
        Dim DifferentSuppliers As Boolean
        Dim FirstPayableTo As String = ""

        If GridInvoiceReport.MainView Is GridViewInvoices Then
            ' Both arrays are sized to the whole selection, but SelectedInvoiceList is filled only
            ' up to Count with unpaid rows, and its remaining slots keep the value 0.
            ReDim rows(GridViewInvoices.SelectedRowsCount - 1)
            ReDim SelectedInvoiceList(GridViewInvoices.SelectedRowsCount - 1)

            'get the selected rows
            For RowIndex = 0 To GridViewInvoices.SelectedRowsCount - 1
                ' GetDataRow gives Nothing for handles without a data row, such as group rows,
                ' which the loop below skips.
                rows(RowIndex) = GridViewInvoices.GetDataRow(GridViewInvoices.GetSelectedRows(RowIndex))
            Next

            Count = 0
            TotalAmount = 0

            DifferentSuppliers = False
            InvoiceSummary = ""
            'clear the summary table we will use for printing checks
            tbInvoiceSummary.Rows.Clear()

            'create a invoice summary to display and create a list of invoice id's
            For Each row In rows
                'make sure the invoice isn't paid
                If row IsNot Nothing AndAlso row("InvoicePaid") = 0 Then
                    'check if all selected invoices have the same contact id
                    If Count = 0 Then
                        ContactID = row("ContactID")
                        FirstPayableTo = row("CheckPayableTo").ToString
                    Else
                        If ContactID <> row("ContactID") Then DifferentSuppliers = True
                    End If

                    SelectedInvoiceList(Count) = row("ID")

                    Dim SummaryRow As DataRow
                    SummaryRow = tbInvoiceSummary.NewRow
                    SummaryRow("MCPropertyName") = row("MCPropertyName")
                    SummaryRow("InvoiceNumber") = row("InvoiceNumber")
                    SummaryRow("AccountReferenceNumber") = row("AccountReferenceNumber")
                    ' "#.00" keeps two decimals and no leading zero, so 12.5 becomes "12.50" and
                    ' 0.5 becomes ".50".
                    SummaryRow("Amount") = Format(row("Amount"), "#.00")
                    tbInvoiceSummary.Rows.Add(SummaryRow)

                    Count += 1
                    TotalAmount += row("Amount")
                End If
            Next

            ' When twelve or more unpaid rows are counted, "More...." is appended to
            ' InvoiceSummary.
            If Count >= 12 Then InvoiceSummary &= "More...."

            lblSelectedBillsCount.Text = Count
            ' btnPrintCheck reads this label back with Val. "#.00" adds no thousands separator, so
            ' 1234.5 shows as "1234.50" and Val returns 1234.5.
            lblSelectedBillsTotal.Text = Format(TotalAmount, "#.00")

            'set payee address
            txtPayeeAddress.Text = GetAddressFromContactID(ContactID)

            If DifferentSuppliers = True Then
                lblSelectionError.Visible = True
                btnPrintCheck.Enabled = False
            Else
                lblSelectionError.Visible = False
                btnPrintCheck.Enabled = True
            End If

            'fill in the check payable to details
            Dim CheckPayableTo As String
            ' Payable-to comes from the first selected unpaid bill, the same one that fixes the
            ' supplier.
            If Count > 0 Then
                CheckPayableTo = FirstPayableTo
                txtCheckPayableTo.Text = CheckPayableTo
            Else
                txtCheckPayableTo.Text = ""
            End If

            ' This runs last so that an empty selection overrides the enable set by the supplier
            ' check above.
            If Count = 0 Then btnPrintCheck.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Non-positive IDs skip the lookup. Find returns -1 when no contact matches, and both cases
    ''' give an empty string.
    ''' </summary>
    Public Function GetAddressFromContactID(ByVal ContactID As Integer) As String
        Dim Row As Integer

        If ContactID > 0 Then
            Row = BSContacts.Find("ID", ContactID)
            If Row >= 0 Then
                Return BSContacts(Row)("Address")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    Private Sub txtCheckNumber_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCheckNumber.EditValueChanged
        ' The option to print the check number is only available while the check number box holds
        ' text.
        Dim enteredText As String = txtCheckNumber.EditValue.ToString.Trim
        If enteredText = "" Then
            ckPrintCheckNumber.Enabled = False
        Else
            ckPrintCheckNumber.Enabled = True
        End If
    End Sub

    Private Sub btnPrintCheck_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintCheck.Click
        If txtCheckNumber.Text.Trim = "" Then
            General.MsgBoxDX("You must enter the check number before you can continue.", "Check number", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Val reads the leading number and ignores what follows, so a check number of "12A" is
        ' passed as 12.
        Dim Result As Boolean = PrintCheck(txtCheckPayableTo.Text.Trim, txtPayeeAddress.Text, Val(lblSelectedBillsTotal.Text), txtMemo.Text, Val(txtCheckNumber.Text), ckPrintCheckNumber.Checked, tbInvoiceSummary, False, radCheckInvOrAcc.EditValue)

    End Sub


End Class
