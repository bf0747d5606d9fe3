<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoidBill
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoidBill))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAmountSelected = New DevExpress.XtraEditors.LabelControl()
        Me.lblItemsSelected = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlVoidBills = New DevExpress.XtraGrid.GridControl()
        Me.BSBills = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewBills = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.colSelected = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPropertyID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colItem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colInvoicePaid = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colExported = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCheckNumber2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDeleteBill = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRecreateBill = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colInOwnerAccount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colStatementDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMonthEndDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDeleteFromOwnerAccount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCreditOwnerAccount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colInOwnerAccountClosedMonth = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colVoidBill = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControlVoidBills, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBills, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBills, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblAmountSelected)
        Me.PanelControl2.Controls.Add(Me.lblItemsSelected)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 323)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1148, 39)
        Me.PanelControl2.TabIndex = 1
        '
        'lblAmountSelected
        '
        Me.lblAmountSelected.Location = New System.Drawing.Point(156, 21)
        Me.lblAmountSelected.Name = "lblAmountSelected"
        Me.lblAmountSelected.Size = New System.Drawing.Size(22, 13)
        Me.lblAmountSelected.TabIndex = 6
        Me.lblAmountSelected.Text = "0.00"
        '
        'lblItemsSelected
        '
        Me.lblItemsSelected.Location = New System.Drawing.Point(156, 4)
        Me.lblItemsSelected.Name = "lblItemsSelected"
        Me.lblItemsSelected.Size = New System.Drawing.Size(6, 13)
        Me.lblItemsSelected.TabIndex = 5
        Me.lblItemsSelected.Text = "0"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(65, 21)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Amount selected:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(65, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Item(s) selected:"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnOK)
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(986, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(162, 39)
        Me.PanelControl1.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(84, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(68, 25)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(10, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 25)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'GridControlVoidBills
        '
        Me.GridControlVoidBills.DataSource = Me.BSBills
        Me.GridControlVoidBills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlVoidBills.Location = New System.Drawing.Point(0, 0)
        Me.GridControlVoidBills.MainView = Me.GridViewBills
        Me.GridControlVoidBills.Name = "GridControlVoidBills"
        Me.GridControlVoidBills.Size = New System.Drawing.Size(1148, 323)
        Me.GridControlVoidBills.TabIndex = 2
        Me.GridControlVoidBills.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBills})
        '
        'GridViewBills
        '
        Me.GridViewBills.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand4, Me.gridBand2, Me.GridBand1, Me.gridBand3})
        Me.GridViewBills.ColumnPanelRowHeight = 60
        Me.GridViewBills.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colID, Me.colItem, Me.colPropertyID, Me.colMCPropertyName, Me.colInvoicePaid, Me.colAmount, Me.colExported, Me.colCheckNumber2, Me.colMonthEndDate, Me.colInOwnerAccount, Me.colSelected, Me.colDeleteBill, Me.colVoidBill, Me.colDeleteFromOwnerAccount, Me.colCreditOwnerAccount, Me.colRecreateBill, Me.colStatementDate, Me.colInOwnerAccountClosedMonth, Me.BandedGridColumn1})
        Me.GridViewBills.GridControl = Me.GridControlVoidBills
        Me.GridViewBills.Name = "GridViewBills"
        Me.GridViewBills.OptionsCustomization.AllowFilter = False
        Me.GridViewBills.OptionsView.ColumnAutoWidth = False
        Me.GridViewBills.OptionsView.ShowGroupPanel = False
        Me.GridViewBills.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colMCPropertyName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colSelected
        '
        Me.colSelected.AppearanceCell.Options.UseTextOptions = True
        Me.colSelected.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.colSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSelected.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colSelected.Caption = " "
        Me.colSelected.FieldName = "Selected"
        Me.colSelected.Name = "colSelected"
        Me.colSelected.Visible = True
        Me.colSelected.Width = 20
        '
        'colPropertyID
        '
        Me.colPropertyID.AppearanceHeader.Options.UseTextOptions = True
        Me.colPropertyID.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        Me.colPropertyID.OptionsColumn.AllowFocus = False
        Me.colPropertyID.Width = 69
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCPropertyName.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.Width = 124
        '
        'colID
        '
        Me.colID.AppearanceHeader.Options.UseTextOptions = True
        Me.colID.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        '
        'colItem
        '
        Me.colItem.AppearanceHeader.Options.UseTextOptions = True
        Me.colItem.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colItem.Caption = "Description"
        Me.colItem.FieldName = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.OptionsColumn.AllowEdit = False
        Me.colItem.OptionsColumn.AllowFocus = False
        Me.colItem.Visible = True
        Me.colItem.Width = 110
        '
        'colInvoicePaid
        '
        Me.colInvoicePaid.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoicePaid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoicePaid.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoicePaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoicePaid.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colInvoicePaid.Caption = "Paid?"
        Me.colInvoicePaid.FieldName = "InvoicePaid"
        Me.colInvoicePaid.Name = "colInvoicePaid"
        Me.colInvoicePaid.OptionsColumn.AllowEdit = False
        Me.colInvoicePaid.OptionsColumn.AllowFocus = False
        Me.colInvoicePaid.Visible = True
        Me.colInvoicePaid.Width = 42
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Date Paid"
        Me.BandedGridColumn1.DisplayFormat.FormatString = "d"
        Me.BandedGridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BandedGridColumn1.FieldName = "DateInvoicePaid"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn1.OptionsColumn.AllowFocus = False
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 64
        '
        'colExported
        '
        Me.colExported.AppearanceCell.Options.UseTextOptions = True
        Me.colExported.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colExported.AppearanceHeader.Options.UseTextOptions = True
        Me.colExported.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colExported.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colExported.Caption = "Exported to QB?"
        Me.colExported.FieldName = "Exported"
        Me.colExported.Name = "colExported"
        Me.colExported.OptionsColumn.AllowEdit = False
        Me.colExported.OptionsColumn.AllowFocus = False
        Me.colExported.Visible = True
        Me.colExported.Width = 48
        '
        'colCheckNumber2
        '
        Me.colCheckNumber2.AppearanceHeader.Options.UseTextOptions = True
        Me.colCheckNumber2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colCheckNumber2.Caption = "Check Number"
        Me.colCheckNumber2.FieldName = "CheckNumber2"
        Me.colCheckNumber2.Name = "colCheckNumber2"
        Me.colCheckNumber2.OptionsColumn.AllowEdit = False
        Me.colCheckNumber2.OptionsColumn.AllowFocus = False
        Me.colCheckNumber2.Visible = True
        Me.colCheckNumber2.Width = 58
        '
        'colDeleteBill
        '
        Me.colDeleteBill.AppearanceCell.Options.UseTextOptions = True
        Me.colDeleteBill.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDeleteBill.AppearanceHeader.Options.UseTextOptions = True
        Me.colDeleteBill.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDeleteBill.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colDeleteBill.Caption = "Delete Bill?"
        Me.colDeleteBill.FieldName = "DeleteBill"
        Me.colDeleteBill.Name = "colDeleteBill"
        Me.colDeleteBill.Visible = True
        Me.colDeleteBill.Width = 46
        '
        'colRecreateBill
        '
        Me.colRecreateBill.AppearanceCell.Options.UseTextOptions = True
        Me.colRecreateBill.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRecreateBill.AppearanceHeader.Options.UseTextOptions = True
        Me.colRecreateBill.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRecreateBill.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colRecreateBill.Caption = "Recreate Bill?"
        Me.colRecreateBill.FieldName = "RecreateBill"
        Me.colRecreateBill.Name = "colRecreateBill"
        Me.colRecreateBill.Visible = True
        Me.colRecreateBill.Width = 51
        '
        'colAmount
        '
        Me.colAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmount.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.AllowEdit = False
        Me.colAmount.OptionsColumn.AllowFocus = False
        Me.colAmount.Visible = True
        Me.colAmount.Width = 59
        '
        'colInOwnerAccount
        '
        Me.colInOwnerAccount.AppearanceCell.Options.UseTextOptions = True
        Me.colInOwnerAccount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInOwnerAccount.AppearanceHeader.Options.UseTextOptions = True
        Me.colInOwnerAccount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInOwnerAccount.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colInOwnerAccount.Caption = "In Owner Account?"
        Me.colInOwnerAccount.FieldName = "InOwnerAccount"
        Me.colInOwnerAccount.Name = "colInOwnerAccount"
        Me.colInOwnerAccount.OptionsColumn.AllowEdit = False
        Me.colInOwnerAccount.OptionsColumn.AllowFocus = False
        Me.colInOwnerAccount.Visible = True
        Me.colInOwnerAccount.Width = 58
        '
        'colStatementDate
        '
        Me.colStatementDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colStatementDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colStatementDate.FieldName = "StatementDate"
        Me.colStatementDate.Name = "colStatementDate"
        Me.colStatementDate.OptionsColumn.AllowEdit = False
        Me.colStatementDate.OptionsColumn.AllowFocus = False
        Me.colStatementDate.Visible = True
        Me.colStatementDate.Width = 61
        '
        'colMonthEndDate
        '
        Me.colMonthEndDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colMonthEndDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colMonthEndDate.Caption = "Owner AC Last closed"
        Me.colMonthEndDate.FieldName = "MonthEndDate"
        Me.colMonthEndDate.Name = "colMonthEndDate"
        Me.colMonthEndDate.OptionsColumn.AllowEdit = False
        Me.colMonthEndDate.OptionsColumn.AllowFocus = False
        Me.colMonthEndDate.Visible = True
        Me.colMonthEndDate.Width = 66
        '
        'colDeleteFromOwnerAccount
        '
        Me.colDeleteFromOwnerAccount.AppearanceCell.Options.UseTextOptions = True
        Me.colDeleteFromOwnerAccount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDeleteFromOwnerAccount.AppearanceHeader.Options.UseTextOptions = True
        Me.colDeleteFromOwnerAccount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDeleteFromOwnerAccount.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colDeleteFromOwnerAccount.Caption = "Delete from Owner Account?"
        Me.colDeleteFromOwnerAccount.FieldName = "DeleteFromOwnerAccount"
        Me.colDeleteFromOwnerAccount.Name = "colDeleteFromOwnerAccount"
        Me.colDeleteFromOwnerAccount.Visible = True
        Me.colDeleteFromOwnerAccount.Width = 58
        '
        'colCreditOwnerAccount
        '
        Me.colCreditOwnerAccount.AppearanceCell.Options.UseTextOptions = True
        Me.colCreditOwnerAccount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCreditOwnerAccount.AppearanceHeader.Options.UseTextOptions = True
        Me.colCreditOwnerAccount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCreditOwnerAccount.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colCreditOwnerAccount.Caption = "Credit Owner Account?"
        Me.colCreditOwnerAccount.FieldName = "CreditOwnerAccount"
        Me.colCreditOwnerAccount.Name = "colCreditOwnerAccount"
        Me.colCreditOwnerAccount.Visible = True
        Me.colCreditOwnerAccount.Width = 58
        '
        'colInOwnerAccountClosedMonth
        '
        Me.colInOwnerAccountClosedMonth.AppearanceCell.Options.UseTextOptions = True
        Me.colInOwnerAccountClosedMonth.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInOwnerAccountClosedMonth.AppearanceHeader.Options.UseTextOptions = True
        Me.colInOwnerAccountClosedMonth.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInOwnerAccountClosedMonth.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colInOwnerAccountClosedMonth.Caption = "Owner Account Closed?"
        Me.colInOwnerAccountClosedMonth.FieldName = "InOwnerAccountClosedMonth"
        Me.colInOwnerAccountClosedMonth.Name = "colInOwnerAccountClosedMonth"
        Me.colInOwnerAccountClosedMonth.OptionsColumn.AllowEdit = False
        Me.colInOwnerAccountClosedMonth.OptionsColumn.AllowFocus = False
        Me.colInOwnerAccountClosedMonth.Visible = True
        Me.colInOwnerAccountClosedMonth.Width = 62
        '
        'colVoidBill
        '
        Me.colVoidBill.AppearanceCell.Options.UseTextOptions = True
        Me.colVoidBill.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVoidBill.AppearanceHeader.Options.UseTextOptions = True
        Me.colVoidBill.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVoidBill.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colVoidBill.Caption = "Void Bill?"
        Me.colVoidBill.FieldName = "VoidBill"
        Me.colVoidBill.Name = "colVoidBill"
        Me.colVoidBill.Visible = True
        Me.colVoidBill.Width = 41
        '
        'gridBand4
        '
        Me.gridBand4.Columns.Add(Me.colSelected)
        Me.gridBand4.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.OptionsBand.FixedWidth = True
        Me.gridBand4.VisibleIndex = 0
        Me.gridBand4.Width = 20
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "Property"
        Me.gridBand2.Columns.Add(Me.colPropertyID)
        Me.gridBand2.Columns.Add(Me.colMCPropertyName)
        Me.gridBand2.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 1
        Me.gridBand2.Width = 124
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Bill"
        Me.GridBand1.Columns.Add(Me.colID)
        Me.GridBand1.Columns.Add(Me.colItem)
        Me.GridBand1.Columns.Add(Me.colInvoicePaid)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand1.Columns.Add(Me.colExported)
        Me.GridBand1.Columns.Add(Me.colCheckNumber2)
        Me.GridBand1.Columns.Add(Me.colDeleteBill)
        Me.GridBand1.Columns.Add(Me.colVoidBill)
        Me.GridBand1.Columns.Add(Me.colRecreateBill)
        Me.GridBand1.Columns.Add(Me.colAmount)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 2
        Me.GridBand1.Width = 519
        '
        'gridBand3
        '
        Me.gridBand3.Caption = "Owner Account"
        Me.gridBand3.Columns.Add(Me.colInOwnerAccount)
        Me.gridBand3.Columns.Add(Me.colStatementDate)
        Me.gridBand3.Columns.Add(Me.colMonthEndDate)
        Me.gridBand3.Columns.Add(Me.colDeleteFromOwnerAccount)
        Me.gridBand3.Columns.Add(Me.colCreditOwnerAccount)
        Me.gridBand3.Columns.Add(Me.colInOwnerAccountClosedMonth)
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.VisibleIndex = 3
        Me.gridBand3.Width = 363
        '
        'frmVoidBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(1148, 362)
        Me.Controls.Add(Me.GridControlVoidBills)
        Me.Controls.Add(Me.PanelControl2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmVoidBill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Void Bill"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControlVoidBills, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBills, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBills, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlVoidBills As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSBills As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewBills As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSelected As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colItem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colInvoicePaid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colExported As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCheckNumber2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDeleteBill As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRecreateBill As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colInOwnerAccount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colStatementDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMonthEndDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDeleteFromOwnerAccount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCreditOwnerAccount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colInOwnerAccountClosedMonth As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAmountSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblItemsSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colVoidBill As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
