<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddInvoice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddInvoice))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.cmbPaymentMethod = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.GridLookUpCategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.GridLookupContact = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridViewContact = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtComments = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPay = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlWarranty = New DevExpress.XtraEditors.PanelControl()
        Me.txtSerialNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.dteWarrantyExpiryDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlCheckNumber = New DevExpress.XtraEditors.PanelControl()
        Me.cmbCheckType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.ckPrintCheckNumber = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCheckNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCheckPayableTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ckWarranty = New DevExpress.XtraEditors.CheckEdit()
        Me.dteInvoicePaid = New DevExpress.XtraEditors.DateEdit()
        Me.dteInvoiceReceived = New DevExpress.XtraEditors.DateEdit()
        Me.BSAccounts = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInvoiceReference = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtItem = New DevExpress.XtraEditors.TextEdit()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.ckPrintCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAccountReference = New DevExpress.XtraEditors.TextEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInvoicePaidDate = New DevExpress.XtraEditors.LabelControl()
        Me.ckInvoicePaid = New DevExpress.XtraEditors.CheckEdit()
        Me.dtePaymentDueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.cmbPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookupContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlWarranty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWarranty.SuspendLayout()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteWarrantyExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteWarrantyExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCheckNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCheckNumber.SuspendLayout()
        CType(Me.cmbCheckType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintCheckNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckPayableTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWarranty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteInvoicePaid.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteInvoicePaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteInvoiceReceived.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteInvoiceReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckInvoicePaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtePaymentDueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtePaymentDueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbPaymentMethod
        '
        Me.cmbPaymentMethod.EditValue = "Other"
        Me.cmbPaymentMethod.Location = New System.Drawing.Point(110, 147)
        Me.cmbPaymentMethod.Name = "cmbPaymentMethod"
        Me.cmbPaymentMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPaymentMethod.Properties.Items.AddRange(New Object() {"Check", "Credit / Debit Card", "Cash", "Bank Transfer", "Other"})
        Me.cmbPaymentMethod.Properties.MaxLength = 20
        Me.cmbPaymentMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPaymentMethod.Size = New System.Drawing.Size(175, 20)
        Me.cmbPaymentMethod.TabIndex = 5
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(8, 150)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl15.TabIndex = 57
        Me.LabelControl15.Text = "Payment method"
        '
        'GridLookUpCategory
        '
        Me.GridLookUpCategory.EditValue = 1
        Me.GridLookUpCategory.Location = New System.Drawing.Point(110, 39)
        Me.GridLookUpCategory.Name = "GridLookUpCategory"
        Me.GridLookUpCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpCategory.Properties.DisplayMember = "Category"
        Me.GridLookUpCategory.Properties.NullText = "<Select Category>"
        Me.GridLookUpCategory.Properties.ValueMember = "ID"
        Me.GridLookUpCategory.Properties.View = Me.GridView1
        Me.GridLookUpCategory.Size = New System.Drawing.Size(175, 20)
        Me.GridLookUpCategory.TabIndex = 1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Category"
        Me.GridColumn3.FieldName = "Category"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(8, 123)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl14.TabIndex = 55
        Me.LabelControl14.Text = "Contact"
        '
        'GridLookupContact
        '
        Me.GridLookupContact.Location = New System.Drawing.Point(110, 120)
        Me.GridLookupContact.Name = "GridLookupContact"
        Me.GridLookupContact.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookupContact.Properties.DisplayMember = "FileAs"
        Me.GridLookupContact.Properties.NullText = "<Select Contact>"
        Me.GridLookupContact.Properties.ValueMember = "ID"
        Me.GridLookupContact.Properties.View = Me.GridViewContact
        Me.GridLookupContact.Size = New System.Drawing.Size(175, 20)
        Me.GridLookupContact.TabIndex = 4
        '
        'GridViewContact
        '
        Me.GridViewContact.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridViewContact.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewContact.Name = "GridViewContact"
        Me.GridViewContact.OptionsCustomization.AllowFilter = False
        Me.GridViewContact.OptionsMenu.EnableColumnMenu = False
        Me.GridViewContact.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewContact.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewContact.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewContact.OptionsView.ShowAutoFilterRow = True
        Me.GridViewContact.OptionsView.ShowGroupPanel = False
        Me.GridViewContact.OptionsView.ShowIndicator = False
        Me.GridViewContact.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Contact"
        Me.GridColumn1.FieldName = "FileAs"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(8, 185)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(277, 136)
        Me.txtComments.TabIndex = 6
        Me.txtComments.UseOptimizedRendering = True
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(8, 171)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl13.TabIndex = 52
        Me.LabelControl13.Text = "Comments"
        '
        'btnPay
        '
        Me.btnPay.Enabled = False
        Me.btnPay.Location = New System.Drawing.Point(530, 327)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(62, 27)
        Me.btnPay.TabIndex = 12
        Me.btnPay.Text = "Add"
        '
        'pnlWarranty
        '
        Me.pnlWarranty.Controls.Add(Me.txtSerialNumber)
        Me.pnlWarranty.Controls.Add(Me.LabelControl12)
        Me.pnlWarranty.Controls.Add(Me.dteWarrantyExpiryDate)
        Me.pnlWarranty.Controls.Add(Me.LabelControl10)
        Me.pnlWarranty.Enabled = False
        Me.pnlWarranty.Location = New System.Drawing.Point(330, 251)
        Me.pnlWarranty.Name = "pnlWarranty"
        Me.pnlWarranty.Size = New System.Drawing.Size(261, 70)
        Me.pnlWarranty.TabIndex = 14
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.Location = New System.Drawing.Point(102, 37)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Properties.MaxLength = 50
        Me.txtSerialNumber.Size = New System.Drawing.Size(153, 20)
        ToolTipTitleItem1.Text = "Serial Number"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Enter the serial number or part number of the item, or any other details that may" & _
    " be requested if you need a repair under warranty."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtSerialNumber.SuperTip = SuperToolTip1
        Me.txtSerialNumber.TabIndex = 1
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(16, 42)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl12.TabIndex = 19
        Me.LabelControl12.Text = "Item Serial #"
        '
        'dteWarrantyExpiryDate
        '
        Me.dteWarrantyExpiryDate.EditValue = Nothing
        Me.dteWarrantyExpiryDate.Location = New System.Drawing.Point(103, 10)
        Me.dteWarrantyExpiryDate.Name = "dteWarrantyExpiryDate"
        Me.dteWarrantyExpiryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteWarrantyExpiryDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteWarrantyExpiryDate.Size = New System.Drawing.Size(153, 20)
        ToolTipTitleItem2.Text = "Warranty Expiry Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Enter the Date of expiry of the warranty"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dteWarrantyExpiryDate.SuperTip = SuperToolTip2
        Me.dteWarrantyExpiryDate.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(16, 14)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "Warranty expiry"
        '
        'pnlCheckNumber
        '
        Me.pnlCheckNumber.Controls.Add(Me.cmbCheckType)
        Me.pnlCheckNumber.Controls.Add(Me.LabelControl21)
        Me.pnlCheckNumber.Controls.Add(Me.ckPrintCheckNumber)
        Me.pnlCheckNumber.Controls.Add(Me.txtCheckNumber)
        Me.pnlCheckNumber.Controls.Add(Me.LabelControl11)
        Me.pnlCheckNumber.Controls.Add(Me.txtCheckPayableTo)
        Me.pnlCheckNumber.Controls.Add(Me.LabelControl5)
        Me.pnlCheckNumber.Enabled = False
        Me.pnlCheckNumber.Location = New System.Drawing.Point(330, 134)
        Me.pnlCheckNumber.Name = "pnlCheckNumber"
        Me.pnlCheckNumber.Size = New System.Drawing.Size(261, 91)
        Me.pnlCheckNumber.TabIndex = 12
        '
        'cmbCheckType
        '
        Me.cmbCheckType.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "PrintCheckType", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbCheckType.EditValue = My.MySettings.Default.PrintCheckType
        Me.cmbCheckType.Location = New System.Drawing.Point(87, 63)
        Me.cmbCheckType.Name = "cmbCheckType"
        Me.cmbCheckType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCheckType.Properties.DropDownRows = 3
        Me.cmbCheckType.Properties.Items.AddRange(New Object() {"QuickBooks", "Alternate"})
        Me.cmbCheckType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCheckType.Size = New System.Drawing.Size(79, 20)
        Me.cmbCheckType.TabIndex = 38
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(15, 66)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl21.TabIndex = 37
        Me.LabelControl21.Text = "Check Type"
        '
        'ckPrintCheckNumber
        '
        Me.ckPrintCheckNumber.EditValue = 0
        Me.ckPrintCheckNumber.Location = New System.Drawing.Point(156, 38)
        Me.ckPrintCheckNumber.Name = "ckPrintCheckNumber"
        Me.ckPrintCheckNumber.Properties.Caption = "Print on check?"
        Me.ckPrintCheckNumber.Properties.ValueChecked = -1
        Me.ckPrintCheckNumber.Properties.ValueUnchecked = 0
        Me.ckPrintCheckNumber.Size = New System.Drawing.Size(100, 19)
        ToolTipTitleItem3.Text = "Print on Check?"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Tick here if you would like to print the check number on the check."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ckPrintCheckNumber.SuperTip = SuperToolTip3
        Me.ckPrintCheckNumber.TabIndex = 13
        Me.ckPrintCheckNumber.Visible = False
        '
        'txtCheckNumber
        '
        Me.txtCheckNumber.EditValue = ""
        Me.txtCheckNumber.Location = New System.Drawing.Point(87, 37)
        Me.txtCheckNumber.Name = "txtCheckNumber"
        Me.txtCheckNumber.Properties.MaxLength = 25
        Me.txtCheckNumber.Size = New System.Drawing.Size(63, 20)
        ToolTipTitleItem4.Text = "Check Number"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "If you are printing the check, then enter the check number here. You can choose w" & _
    "hether to also print the check number on the check."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.txtCheckNumber.SuperTip = SuperToolTip4
        Me.txtCheckNumber.TabIndex = 1
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(15, 43)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Check Number"
        '
        'txtCheckPayableTo
        '
        Me.txtCheckPayableTo.Location = New System.Drawing.Point(87, 9)
        Me.txtCheckPayableTo.Name = "txtCheckPayableTo"
        Me.txtCheckPayableTo.Size = New System.Drawing.Size(169, 20)
        ToolTipTitleItem5.Text = "Payable To"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "This is the name that the check will be payable to (if selected). "
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.txtCheckPayableTo.SuperTip = SuperToolTip5
        Me.txtCheckPayableTo.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(15, 15)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Payable to"
        '
        'ckWarranty
        '
        Me.ckWarranty.EditValue = 0
        Me.ckWarranty.Location = New System.Drawing.Point(328, 231)
        Me.ckWarranty.Name = "ckWarranty"
        Me.ckWarranty.Properties.Caption = "Include warranty information if this is an asset?"
        Me.ckWarranty.Properties.ValueChecked = -1
        Me.ckWarranty.Properties.ValueUnchecked = 0
        Me.ckWarranty.Size = New System.Drawing.Size(263, 19)
        ToolTipTitleItem6.Text = "Include Warranty Information"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "If this is for the purchase of an item and you wish to record warranty details, t" & _
    "hen tick this box and complete the details below."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ckWarranty.SuperTip = SuperToolTip6
        Me.ckWarranty.TabIndex = 13
        '
        'dteInvoicePaid
        '
        Me.dteInvoicePaid.EditValue = Nothing
        Me.dteInvoicePaid.Enabled = False
        Me.dteInvoicePaid.Location = New System.Drawing.Point(427, 83)
        Me.dteInvoicePaid.Name = "dteInvoicePaid"
        Me.dteInvoicePaid.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteInvoicePaid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteInvoicePaid.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteInvoicePaid.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteInvoicePaid.Size = New System.Drawing.Size(165, 20)
        ToolTipTitleItem7.Text = "Invoice Paid Date"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Enter the date on which you paid this invoice."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dteInvoicePaid.SuperTip = SuperToolTip7
        Me.dteInvoicePaid.TabIndex = 10
        '
        'dteInvoiceReceived
        '
        Me.dteInvoiceReceived.EditValue = Nothing
        Me.dteInvoiceReceived.Location = New System.Drawing.Point(425, 12)
        Me.dteInvoiceReceived.Name = "dteInvoiceReceived"
        Me.dteInvoiceReceived.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteInvoiceReceived.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteInvoiceReceived.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteInvoiceReceived.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteInvoiceReceived.Size = New System.Drawing.Size(167, 20)
        ToolTipTitleItem8.Text = "Invoice Received Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Enter the date the invoice was received by you."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.dteInvoiceReceived.SuperTip = SuperToolTip8
        Me.dteInvoiceReceived.TabIndex = 8
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(330, 14)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl8.TabIndex = 45
        Me.LabelControl8.Text = "Invoice Received"
        '
        'txtInvoiceReference
        '
        Me.txtInvoiceReference.Location = New System.Drawing.Point(110, 12)
        Me.txtInvoiceReference.Name = "txtInvoiceReference"
        Me.txtInvoiceReference.Properties.MaxLength = 55
        Me.txtInvoiceReference.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem9.Text = "Invoice Number"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "This is the invoice number given by the supplier, usually printed at the top of t" & _
    "he invoice they have issued"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.txtInvoiceReference.SuperTip = SuperToolTip9
        Me.txtInvoiceReference.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 69)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl2.TabIndex = 31
        Me.LabelControl2.Text = "Item / Asset"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(8, 15)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl7.TabIndex = 43
        Me.LabelControl7.Text = "Invoice Number"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(8, 41)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl6.TabIndex = 39
        Me.LabelControl6.Text = "Category"
        '
        'txtItem
        '
        Me.txtItem.Location = New System.Drawing.Point(110, 66)
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Properties.MaxLength = 60
        Me.txtItem.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem10.Text = "Item"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString("ToolTipItem10.Text")
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.txtItem.SuperTip = SuperToolTip10
        Me.txtItem.TabIndex = 2
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(222, 334)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.Mask.EditMask = "n"
        Me.txtAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmount.Size = New System.Drawing.Size(63, 20)
        ToolTipTitleItem11.Text = "Amount"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Enter the total amount paid."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.txtAmount.SuperTip = SuperToolTip11
        Me.txtAmount.TabIndex = 7
        '
        'ckPrintCheck
        '
        Me.ckPrintCheck.EditValue = 0
        Me.ckPrintCheck.Location = New System.Drawing.Point(328, 110)
        Me.ckPrintCheck.Name = "ckPrintCheck"
        Me.ckPrintCheck.Properties.Caption = "Print check?"
        Me.ckPrintCheck.Properties.ValueChecked = -1
        Me.ckPrintCheck.Properties.ValueUnchecked = 0
        Me.ckPrintCheck.Size = New System.Drawing.Size(89, 19)
        ToolTipTitleItem12.Text = "Print Check?"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Tick here if you would like to print a check."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.ckPrintCheck.SuperTip = SuperToolTip12
        Me.ckPrintCheck.TabIndex = 11
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(8, 96)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl3.TabIndex = 34
        Me.LabelControl3.Text = "Account No / Ref"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(153, 337)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl4.TabIndex = 37
        Me.LabelControl4.Text = "Amount ($)"
        '
        'txtAccountReference
        '
        Me.txtAccountReference.Location = New System.Drawing.Point(110, 93)
        Me.txtAccountReference.Name = "txtAccountReference"
        Me.txtAccountReference.Properties.MaxLength = 50
        Me.txtAccountReference.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem13.Text = "Account Reference"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = resources.GetString("ToolTipItem13.Text")
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.txtAccountReference.SuperTip = SuperToolTip13
        Me.txtAccountReference.TabIndex = 3
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(452, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(63, 27)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        '
        'lblInvoicePaidDate
        '
        Me.lblInvoicePaidDate.Enabled = False
        Me.lblInvoicePaidDate.Location = New System.Drawing.Point(330, 86)
        Me.lblInvoicePaidDate.Name = "lblInvoicePaidDate"
        Me.lblInvoicePaidDate.Size = New System.Drawing.Size(84, 13)
        Me.lblInvoicePaidDate.TabIndex = 58
        Me.lblInvoicePaidDate.Text = "Invoice Paid Date"
        '
        'ckInvoicePaid
        '
        Me.ckInvoicePaid.EditValue = 0
        Me.ckInvoicePaid.Location = New System.Drawing.Point(330, 62)
        Me.ckInvoicePaid.Name = "ckInvoicePaid"
        Me.ckInvoicePaid.Properties.Caption = "Invoice Paid?"
        Me.ckInvoicePaid.Properties.ValueChecked = -1
        Me.ckInvoicePaid.Properties.ValueUnchecked = 0
        Me.ckInvoicePaid.Size = New System.Drawing.Size(261, 19)
        Me.ckInvoicePaid.TabIndex = 59
        '
        'dtePaymentDueDate
        '
        Me.dtePaymentDueDate.EditValue = Nothing
        Me.dtePaymentDueDate.Location = New System.Drawing.Point(425, 38)
        Me.dtePaymentDueDate.Name = "dtePaymentDueDate"
        Me.dtePaymentDueDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtePaymentDueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtePaymentDueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtePaymentDueDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtePaymentDueDate.Size = New System.Drawing.Size(167, 20)
        ToolTipTitleItem14.Text = "Invoice Received Date"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Enter the date the invoice was received by you."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.dtePaymentDueDate.SuperTip = SuperToolTip14
        Me.dtePaymentDueDate.TabIndex = 9
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(330, 40)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl9.TabIndex = 61
        Me.LabelControl9.Text = "Payment due Date"
        '
        'frmAddInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 363)
        Me.Controls.Add(Me.dtePaymentDueDate)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.ckInvoicePaid)
        Me.Controls.Add(Me.lblInvoicePaidDate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cmbPaymentMethod)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.GridLookUpCategory)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.GridLookupContact)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.btnPay)
        Me.Controls.Add(Me.pnlWarranty)
        Me.Controls.Add(Me.pnlCheckNumber)
        Me.Controls.Add(Me.ckWarranty)
        Me.Controls.Add(Me.dteInvoicePaid)
        Me.Controls.Add(Me.dteInvoiceReceived)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtInvoiceReference)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtItem)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.ckPrintCheck)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtAccountReference)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Invoice / Asset"
        CType(Me.cmbPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookupContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlWarranty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWarranty.ResumeLayout(False)
        Me.pnlWarranty.PerformLayout()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteWarrantyExpiryDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteWarrantyExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCheckNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCheckNumber.ResumeLayout(False)
        Me.pnlCheckNumber.PerformLayout()
        CType(Me.cmbCheckType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintCheckNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckPayableTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWarranty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInvoicePaid.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInvoicePaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInvoiceReceived.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInvoiceReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckInvoicePaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtePaymentDueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtePaymentDueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbPaymentMethod As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridLookUpCategory As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridLookupContact As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridViewContact As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtComments As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlWarranty As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSerialNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteWarrantyExpiryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlCheckNumber As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckPrintCheckNumber As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCheckNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCheckPayableTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckWarranty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dteInvoicePaid As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteInvoiceReceived As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInvoiceReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtItem As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAccountReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BSAccounts As System.Windows.Forms.BindingSource
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInvoicePaidDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckInvoicePaid As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtePaymentDueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCheckType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
End Class
