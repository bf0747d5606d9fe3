Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Partial Public Class PanelBillPaymentsAndAssets
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dsContactSummary As DataSet = New DataSet
    Dim dsCategories As DataSet = New DataSet     ' categories (income & expense categories, asset categories, invoice categories - all in one
    Dim dsInvoices As DataSet = New DataSet     ' invoices maintained through this screen
    Dim tbInvoiceSummary As DataTable = New DataTable ' summary of batch invoices used for update of invoice
    Dim dsPropertyListBatch As DataSet = New DataSet
    Friend dsBatchInvoiceList As DataSet = New DataSet


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' No data is loaded here, so GetInvoices must be called before the grids show anything.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' set to fill
        grpAddBatch.Dock = DockStyle.Fill

        ' hide the add batch panel
        HideAddBatchPanel()

        ' create invoice summary tables
        CreateInvoiceSummaryTables()

        ' Due date defaults to one month ahead. DateAdd clamps to the month end, so 31 January
        ' gives the last day of February.
        dteDefaultInvoiceDue.DateTime = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        dteDefaultInvoiceReceived.DateTime = Date.Today.Date
        dteDefaultSendToEscrow.DateTime = Date.Now.Date

        ' The range starts one year before the current moment, time of day included, and ends at
        ' today's date.
        dteFrom.EditValue = DateAdd(DateInterval.Year, -1, Date.Now)
        dteTo.EditValue = Date.Now.Date

        ' bind the batch invoices
        BindBatchInvoiceList()

        ' set the invoice or asset view
        SetInvoiceOrAssetView()

        ' set owner account date
        dteOwnerAccountDate.EditValue = Date.Now.Date

        ' set owner account checkbox
        colInOwnerAccount.OptionsColumn.AllowEdit = False

        ' show pay owner button
        btnPayOwner.Visible = General.eUser.RentalExchangeEnabled

    End Sub
#End Region

    ''' <summary>
    ''' Each view writes its own file and overwrites it on every call.
    ''' </summary>
    Public Sub SaveLayout()
        ' save layouts
        Me.GridViewInvoices.SaveLayoutToXml(General.ApplicationDataFolder + "InvoiceLayout.xml")
        Me.GridViewAssetReport.SaveLayoutToXml(General.ApplicationDataFolder + "AssetLayout.xml")
    End Sub

    ''' <summary>
    ''' Adds fixed columns, so it must run once only. A second call throws on the duplicate column
    ''' names. Amount is held as text.
    ''' </summary>
    Sub CreateInvoiceSummaryTables()

        tbInvoiceSummary.Columns.Add(New DataColumn("MCPropertyName", GetType(String)))
        tbInvoiceSummary.Columns.Add(New DataColumn("InvoiceNumber", GetType(String)))
        tbInvoiceSummary.Columns.Add(New DataColumn("AccountReferenceNumber", GetType(String)))
        tbInvoiceSummary.Columns.Add(New DataColumn("Amount", GetType(String)))

    End Sub

    Public Sub GetInvoices()

        Me.Cursor = Cursors.WaitCursor

        ' get contacts
        dsContactSummary = General.VS.GetContactSummary(General.Username, General.Password, General.UserID, True)
        ' add unique constraint
        Me.dsContactSummary.Tables(0).Constraints.Add("ID", Me.dsContactSummary.Tables(0).Columns("ID"), True)
        ' bind contacts
        Me.BSContacts.DataSource = Me.dsContactSummary.Tables(0)
        Me.GridLookUpInvoiceContactID.DataSource = dsContactSummary.Tables(0)
        ' bind the contacts lookup edits
        Dim dt2 As DataTable = Me.dsContactSummary.Tables(0).Copy
        ' The vendor lookup gets its own copy of the table, so its position and filtering stay
        ' apart from BSContacts.
        Me.gleVendor.Properties.DataSource = dt2

        ' get categories
        dsCategories = General.VS.GetEscrowCategories(General.Username, General.Password, General.UserID)
        ' set up repository lookup
        Me.GridLookUpInvoiceCategory.DataSource = dsCategories.Tables(0)

        ' get invoices 
        Dim blnShowAllProperties As Boolean = False
        ' Must match the same radio values as the Select Case below.
        If radAllProperties.EditValue = 1 Then
            blnShowAllProperties = True
        End If
        dsInvoices = General.VS.GetBillPayments(General.Username, General.Password, General.UserID, General.PropertyID, General.ConvertDateKindToUnspecified(Me.dteFrom.EditValue), General.ConvertDateKindToUnspecified(Me.dteTo.EditValue), blnShowAllProperties)
        ' bind
        BSInvoices.DataSource = dsInvoices.Tables("Invoices")

        ' set a check in the grid for "has image"
        Dim CheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(Me.GridViewInvoices.Columns("Img").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
        If CheckEdit1 Is Nothing Then CheckEdit1 = TryCast(Me.GridInvoiceReport.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
        CheckEdit1.PictureChecked = My.Resources.navScanner16
        CheckEdit1.PictureUnchecked = My.Resources.navBlank16
        CheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        ' The Img column holds -1 for "has image" and 0 for none, not a Boolean. Other values show
        ' as neither state.
        CheckEdit1.ValueChecked = -1
        CheckEdit1.ValueUnchecked = 0

        ' Both views share one editor. Both views must have a column named "Img".
        Me.GridViewInvoices.Columns("Img").ColumnEdit = CheckEdit1
        Me.GridViewAssetReport.Columns("Img").ColumnEdit = CheckEdit1

        Try
            ' 0 shows the current property only and 1 shows all properties. With any other value
            ' the column visibility is left unchanged. If a saved layout has no MCPropertyName
            ' column, the lookup fails and the user is asked to reset the view.
            Select Case radAllProperties.EditValue
                Case 0
                    ' show property name set to invisible
                    Me.GridViewInvoices.Columns("MCPropertyName").Visible = False
                Case 1
                    ' show property name set to visible
                    Me.GridViewInvoices.Columns("MCPropertyName").Visible = True
                    ' Property name becomes the first visible column.
                    Me.GridViewInvoices.Columns("MCPropertyName").VisibleIndex = 0

            End Select
        Catch ex As Exception
            General.MsgBoxDX("There was an error showing the Property Name. Please reset the view back to default using the 'reset' button", "Error showing property name", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' enable disable
        UpdateSelection()

        ' For example, a "$" symbol gives "Total ($)".
        lblTotal.Text = "Total (" & General.CurrencySymbol & ")"

        Me.Cursor = Cursors.Default

    End Sub

#Region "Invoices Tab - view"
    ''' <summary>
    ''' Pending edits are saved first because the reload at the end replaces dsInvoices. The list is
    ''' reloaded whatever the dialog returns.
    ''' </summary>
    Private Sub btnAddInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddInvoice.Click

        ' add new invoice

        ' check the user licenses are fine for this
        If General.IsBookingsOnly() Then Exit Sub

        ' save current
        SaveInvoices()

        ' create new
        Dim frmAddInvoice As New frmAddInvoice

        ' Save the category list
        frmAddInvoice.dsCategories = Me.dsCategories.Copy

        ' Save the contact list
        frmAddInvoice.dsContactSummary = Me.dsContactSummary.Copy

        ' call set up
        frmAddInvoice.GetAddNewInvoiceList()

        ' set the asset or invoice categories.
        Select Case radSelectView.EditValue
            ' View 0 is invoices and view 1 is assets. An asset starts with a warranty that
            ' expires three months from now.
            Case 0
                frmAddInvoice.ckWarranty.Checked = False
            Case 1
                frmAddInvoice.ckWarranty.Checked = True
                frmAddInvoice.dteWarrantyExpiryDate.EditValue = DateAdd(DateInterval.Month, 3, Date.Now)
        End Select

        ' show it
        Dim dlg As DialogResult = frmAddInvoice.ShowDialog

        ' clean up
        frmAddInvoice.Dispose()

        ' refresh
        GetInvoices()

    End Sub

    ''' <summary>
    ''' Rows with an ID of zero or less are skipped with no message. A row with neither an invoice
    ''' number nor an account number cannot get an image.
    ''' </summary>
    Private Sub btnScanInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanInvoice.Click

        ' scan invoice
        If Me.BSInvoices.Position >= 0 Then

            ' save current invoices
            SaveInvoices()

            ' get the current invoice number
            Dim ID As Integer = CInt(BSInvoices.Current("ID"))
            ' get the invoice number
            Dim strInvoiceNumber As String = BSInvoices.Current("InvoiceNumber").ToString
            If strInvoiceNumber = "" Then
                ' Falls back to the account reference number only when the invoice number is
                ' empty.
                strInvoiceNumber = BSInvoices.Current("AccountReferenceNumber").ToString.Trim
            End If

            ' check we have one first
            If ID > 0 Then

                If strInvoiceNumber.Trim <> "" Then

                    ' show scan bill form
                    Dim frm As New frmUploadInvoice
                    frm.MCPropertyName = BSInvoices.Current("MCPropertyName")
                    frm.InvoiceNumber = strInvoiceNumber
                    frm.InvoiceRowID = ID

                    ' show
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        GetInvoices()
                    End If
                    frm.Dispose()

                Else

                    General.MsgBoxDX("You must set an invoice number or account number before you can scan or upload an invoice image", "Invoice Number Required", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If
        End If

    End Sub

    Private Sub btnDeleteInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteInvoice.Click

        ' delete current invoice
        If General.DemoMode Then Exit Sub

        ' save current
        SaveInvoices()

        If Me.BSInvoices.Position >= 0 Then

            ' get the check number or invoice number to check if the transaction has been paid
            Dim strCheckNumber As String = Me.BSInvoices.Current("CheckNumber").ToString.Trim

            If General.eUser.AccountsModuleEnabled Then

                ' -1 marks a paid bill. With the accounts module on, a paid bill is voided through
                ' the void form instead of being deleted. Without the module, every bill goes to
                ' DeleteBill.
                If Me.BSInvoices.Current("InvoicePaid") = -1 Then

                    General.ShowPleaseWait("Loading ...")
                    ' if paid, redirect the user to the void option which should be performed from the payment screen
                    Dim frm As New frmVoidBill
                    ' The void form takes CheckNumber2, not the CheckNumber read above.
                    frm.CheckNumber = Me.BSInvoices.Current("CheckNumber2")
                    frm.InvoiceRowID = Me.BSInvoices.Current("ID")
                    frm.BillDate = Me.BSInvoices.Current("DateInvoicePaid")
                    frm.GetBill()
                    ' The wait message is hidden before the modal void form opens.
                    General.HidePleaseWait()
                    frm.ShowDialog()
                    frm.Dispose()
                    ' Reloads after the void form whatever the user did there.
                    GetInvoices()

                Else

                    ' delete
                    DeleteBill()

                End If

            Else

                ' delete
                DeleteBill()

            End If

        End If

    End Sub

    ''' <summary>
    ''' The caller must make sure a row is current. Removing it from the binding source marks the
    ''' row deleted in dsInvoices, and the service only sees the deletion at the next SaveInvoices.
    ''' </summary>
    Public Sub DeleteBill()
        ' void or delete invoice
        Dim strDescription As String = BSInvoices.Current("Item").ToString.Trim
        If General.MsgBoxDX("Are you sure you would like to delete the selected invoice (" & strDescription & ")?", "Delete invoice", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BSInvoices.RemoveCurrent()
        End If
    End Sub

    ''' <summary>
    ''' Demo mode never sends anything. Nothing is sent when there are no pending changes.
    ''' </summary>
    Public Sub SaveInvoices()

        ' save current invoices
        If General.DemoMode Then Exit Sub

        ' save changes
        If dsInvoices.HasChanges Then

            Cursor = Cursors.WaitCursor
            General.Status("Saving Invoice Updates")
            ' Only added, changed and deleted rows are sent. An empty result means success; any
            ' other text is the error shown to the user.
            Dim strResult As String = General.VS.SaveBillPayments(General.Username, General.Password, General.UserID, General.PropertyID, dsInvoices.GetChanges)
            If strResult = "" Then
                ' Accepting only after success keeps failed changes pending, so the next save
                ' sends them again. A reload through GetInvoices replaces dsInvoices and drops
                ' them.
                dsInvoices.AcceptChanges()
            Else
                General.MsgBoxDX("There was an error saving the invoice updates: " & strResult, "Error saving updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            General.Status("")
            Me.Cursor = Cursors.Default

        End If

    End Sub
    ''' <summary>
    ''' Builds the path from the root, the user ID and the stored file name. For example, user 42
    ''' and "a.jpg" give RootPath &amp; "42/images/invoices/a.jpg". The shell's default handler
    ''' opens it and the call does not wait, so the cursor is restored at once.
    ''' </summary>
    Public Sub ViewScan()

        ' view scan
        If Me.BSInvoices.Position >= 0 Then

            Dim strImageFile As String = BSInvoices.Current("ImageURL").ToString.Trim
            If strImageFile <> "" Then

                ' View Image
                Dim strImage As String = General.RootPath & General.UserID & "/images/invoices/" & strImageFile

                ' show load
                Me.Cursor = Cursors.WaitCursor

                ' open in explorer
                System.Diagnostics.Process.Start(strImage)

                ' normal load
                Me.Cursor = Cursors.Default

            Else

                ' Shown when the row has no stored image name.
                General.MsgBoxDX("There is no scanned invoice / receipt for this item", "Unable to view", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End If

    End Sub
#End Region

End Class
