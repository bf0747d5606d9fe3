<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelRecurringCharges
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelRecurringCharges))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnProcessRecurringPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMonth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRemoveProperty = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddProperty = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnViewProcessingLog = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteRecurringPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddRecurringPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.GridEscrowRecurringPaymentsProperties = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEscrowRecurringPaymentsProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdPropertyLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Amount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridEscrowRecurringPayments = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEscrowRecurringPayments = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.colContact = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbContact = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EscrowCategory = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbCategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txt50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDefaultAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colApplyTo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colDayOfMonth = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbDayOfMonth = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ckAutoProcess = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colDateLastProcessed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.btnLog = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnViewLog = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.bsEscrowRecurringPayments = New System.Windows.Forms.BindingSource(Me.components)
        Me.bsEscrowRecurringPaymentsProperties = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBandAutoProcess = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridEscrowRecurringPaymentsProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEscrowRecurringPaymentsProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPropertyLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEscrowRecurringPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEscrowRecurringPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDayOfMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAutoProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnViewLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsEscrowRecurringPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsEscrowRecurringPaymentsProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelControl4)
        Me.LayoutControl1.Controls.Add(Me.PanelControl3)
        Me.LayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControl1.Controls.Add(Me.GridEscrowRecurringPaymentsProperties)
        Me.LayoutControl1.Controls.Add(Me.GridEscrowRecurringPayments)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1043, 577)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnProcessRecurringPayment)
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Controls.Add(Me.cmbMonth)
        Me.PanelControl4.Controls.Add(Me.cmbYear)
        Me.PanelControl4.Controls.Add(Me.LabelControl2)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Location = New System.Drawing.Point(4, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1035, 27)
        Me.PanelControl4.TabIndex = 7
        '
        'btnProcessRecurringPayment
        '
        Me.btnProcessRecurringPayment.Image = CType(resources.GetObject("btnProcessRecurringPayment.Image"), System.Drawing.Image)
        Me.btnProcessRecurringPayment.Location = New System.Drawing.Point(339, 3)
        Me.btnProcessRecurringPayment.Name = "btnProcessRecurringPayment"
        Me.btnProcessRecurringPayment.Size = New System.Drawing.Size(152, 20)
        Me.btnProcessRecurringPayment.TabIndex = 15
        Me.btnProcessRecurringPayment.Text = "Process Selected Charge"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl3.TabIndex = 14
        Me.LabelControl3.Text = "Process for:"
        '
        'cmbMonth
        '
        Me.cmbMonth.Location = New System.Drawing.Point(111, 3)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMonth.Properties.DropDownRows = 13
        Me.cmbMonth.Properties.Items.AddRange(New Object() {"All Months", "January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cmbMonth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbMonth.Size = New System.Drawing.Size(98, 20)
        Me.cmbMonth.TabIndex = 13
        '
        'cmbYear
        '
        Me.cmbYear.Location = New System.Drawing.Point(246, 3)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYear.Size = New System.Drawing.Size(68, 20)
        Me.cmbYear.TabIndex = 12
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(218, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "Year"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(75, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "Month"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnRemoveProperty)
        Me.PanelControl3.Controls.Add(Me.btnAddProperty)
        Me.PanelControl3.Location = New System.Drawing.Point(750, 543)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(289, 30)
        Me.PanelControl3.TabIndex = 6
        '
        'btnRemoveProperty
        '
        Me.btnRemoveProperty.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRemoveProperty.Image = CType(resources.GetObject("btnRemoveProperty.Image"), System.Drawing.Image)
        Me.btnRemoveProperty.Location = New System.Drawing.Point(60, 0)
        Me.btnRemoveProperty.Name = "btnRemoveProperty"
        Me.btnRemoveProperty.Size = New System.Drawing.Size(75, 30)
        Me.btnRemoveProperty.TabIndex = 2
        Me.btnRemoveProperty.Text = "Remove"
        '
        'btnAddProperty
        '
        Me.btnAddProperty.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddProperty.Image = CType(resources.GetObject("btnAddProperty.Image"), System.Drawing.Image)
        Me.btnAddProperty.Location = New System.Drawing.Point(0, 0)
        Me.btnAddProperty.Name = "btnAddProperty"
        Me.btnAddProperty.Size = New System.Drawing.Size(60, 30)
        Me.btnAddProperty.TabIndex = 1
        Me.btnAddProperty.Text = "Add"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnViewProcessingLog)
        Me.PanelControl2.Controls.Add(Me.btnDeleteRecurringPayment)
        Me.PanelControl2.Controls.Add(Me.btnAddRecurringPayment)
        Me.PanelControl2.Location = New System.Drawing.Point(4, 543)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(742, 30)
        Me.PanelControl2.TabIndex = 5
        '
        'btnViewProcessingLog
        '
        Me.btnViewProcessingLog.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewProcessingLog.Enabled = False
        Me.btnViewProcessingLog.Image = CType(resources.GetObject("btnViewProcessingLog.Image"), System.Drawing.Image)
        Me.btnViewProcessingLog.Location = New System.Drawing.Point(669, 0)
        Me.btnViewProcessingLog.Name = "btnViewProcessingLog"
        Me.btnViewProcessingLog.Size = New System.Drawing.Size(73, 30)
        Me.btnViewProcessingLog.TabIndex = 2
        Me.btnViewProcessingLog.Text = "View Log"
        '
        'btnDeleteRecurringPayment
        '
        Me.btnDeleteRecurringPayment.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteRecurringPayment.Image = CType(resources.GetObject("btnDeleteRecurringPayment.Image"), System.Drawing.Image)
        Me.btnDeleteRecurringPayment.Location = New System.Drawing.Point(61, 0)
        Me.btnDeleteRecurringPayment.Name = "btnDeleteRecurringPayment"
        Me.btnDeleteRecurringPayment.Size = New System.Drawing.Size(73, 30)
        Me.btnDeleteRecurringPayment.TabIndex = 1
        Me.btnDeleteRecurringPayment.Text = "Remove"
        '
        'btnAddRecurringPayment
        '
        Me.btnAddRecurringPayment.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddRecurringPayment.Image = CType(resources.GetObject("btnAddRecurringPayment.Image"), System.Drawing.Image)
        Me.btnAddRecurringPayment.Location = New System.Drawing.Point(0, 0)
        Me.btnAddRecurringPayment.Name = "btnAddRecurringPayment"
        Me.btnAddRecurringPayment.Size = New System.Drawing.Size(61, 30)
        Me.btnAddRecurringPayment.TabIndex = 0
        Me.btnAddRecurringPayment.Text = "Add"
        '
        'GridEscrowRecurringPaymentsProperties
        '
        Me.GridEscrowRecurringPaymentsProperties.Location = New System.Drawing.Point(750, 35)
        Me.GridEscrowRecurringPaymentsProperties.MainView = Me.GridViewEscrowRecurringPaymentsProperties
        Me.GridEscrowRecurringPaymentsProperties.Name = "GridEscrowRecurringPaymentsProperties"
        Me.GridEscrowRecurringPaymentsProperties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.grdPropertyLookUp})
        Me.GridEscrowRecurringPaymentsProperties.Size = New System.Drawing.Size(289, 504)
        Me.GridEscrowRecurringPaymentsProperties.TabIndex = 4
        Me.GridEscrowRecurringPaymentsProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEscrowRecurringPaymentsProperties})
        '
        'GridViewEscrowRecurringPaymentsProperties
        '
        Me.GridViewEscrowRecurringPaymentsProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPropertyID, Me.Amount, Me.GridColumn5})
        Me.GridViewEscrowRecurringPaymentsProperties.GridControl = Me.GridEscrowRecurringPaymentsProperties
        Me.GridViewEscrowRecurringPaymentsProperties.Name = "GridViewEscrowRecurringPaymentsProperties"
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsCustomization.AllowFilter = False
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsNavigation.AutoFocusNewRow = True
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewEscrowRecurringPaymentsProperties.OptionsView.ShowIndicator = False
        '
        'colPropertyID
        '
        Me.colPropertyID.Caption = "Property"
        Me.colPropertyID.ColumnEdit = Me.grdPropertyLookUp
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.Visible = True
        Me.colPropertyID.VisibleIndex = 0
        Me.colPropertyID.Width = 235
        '
        'grdPropertyLookUp
        '
        Me.grdPropertyLookUp.AutoHeight = False
        Me.grdPropertyLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.grdPropertyLookUp.DisplayMember = "mcproperty"
        Me.grdPropertyLookUp.Name = "grdPropertyLookUp"
        Me.grdPropertyLookUp.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.grdPropertyLookUp.ValueMember = "id"
        Me.grdPropertyLookUp.View = Me.RepositoryItemGridLookUpEdit2View
        '
        'RepositoryItemGridLookUpEdit2View
        '
        Me.RepositoryItemGridLookUpEdit2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.RepositoryItemGridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit2View.Name = "RepositoryItemGridLookUpEdit2View"
        Me.RepositoryItemGridLookUpEdit2View.OptionsFilter.AllowFilterEditor = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsNavigation.AutoFocusNewRow = True
        Me.RepositoryItemGridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowIndicator = False
        Me.RepositoryItemGridLookUpEdit2View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Property"
        Me.GridColumn3.FieldName = "mcproperty"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'Amount
        '
        Me.Amount.Caption = "Amount"
        Me.Amount.DisplayFormat.FormatString = "#.00"
        Me.Amount.FieldName = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.OptionsColumn.FixedWidth = True
        Me.Amount.Visible = True
        Me.Amount.VisibleIndex = 1
        Me.Amount.Width = 70
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "ID"
        Me.GridColumn5.FieldName = "PropertyID"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridEscrowRecurringPayments
        '
        Me.GridEscrowRecurringPayments.Location = New System.Drawing.Point(4, 35)
        Me.GridEscrowRecurringPayments.MainView = Me.GridViewEscrowRecurringPayments
        Me.GridEscrowRecurringPayments.Name = "GridEscrowRecurringPayments"
        Me.GridEscrowRecurringPayments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbContact, Me.RepositoryItemCheckEdit1, Me.cmbCategory, Me.cmbDayOfMonth, Me.txt50, Me.RepositoryItemCheckEdit2, Me.ckAutoProcess, Me.btnLog, Me.btnViewLog})
        Me.GridEscrowRecurringPayments.Size = New System.Drawing.Size(742, 504)
        Me.GridEscrowRecurringPayments.TabIndex = 0
        Me.GridEscrowRecurringPayments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEscrowRecurringPayments})
        '
        'GridViewEscrowRecurringPayments
        '
        Me.GridViewEscrowRecurringPayments.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBandAutoProcess})
        Me.GridViewEscrowRecurringPayments.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colContact, Me.EscrowCategory, Me.colDescription, Me.colDefaultAmount, Me.colApplyTo, Me.colDayOfMonth, Me.GridColumn4, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.colDateLastProcessed})
        Me.GridViewEscrowRecurringPayments.GridControl = Me.GridEscrowRecurringPayments
        Me.GridViewEscrowRecurringPayments.Name = "GridViewEscrowRecurringPayments"
        Me.GridViewEscrowRecurringPayments.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewEscrowRecurringPayments.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewEscrowRecurringPayments.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewEscrowRecurringPayments.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewEscrowRecurringPayments.OptionsCustomization.AllowGroup = False
        Me.GridViewEscrowRecurringPayments.OptionsNavigation.AutoFocusNewRow = True
        Me.GridViewEscrowRecurringPayments.OptionsView.ColumnAutoWidth = False
        Me.GridViewEscrowRecurringPayments.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewEscrowRecurringPayments.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewEscrowRecurringPayments.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridViewEscrowRecurringPayments.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewEscrowRecurringPayments.OptionsView.ShowGroupPanel = False
        '
        'colContact
        '
        Me.colContact.Caption = "Contact"
        Me.colContact.ColumnEdit = Me.cmbContact
        Me.colContact.FieldName = "ContactID"
        Me.colContact.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colContact.Name = "colContact"
        Me.colContact.OptionsFilter.AllowAutoFilter = False
        Me.colContact.OptionsFilter.AllowFilter = False
        Me.colContact.Visible = True
        Me.colContact.Width = 156
        '
        'cmbContact
        '
        Me.cmbContact.AutoHeight = False
        Me.cmbContact.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbContact.DisplayMember = "Contact"
        Me.cmbContact.Name = "cmbContact"
        Me.cmbContact.ValueMember = "id"
        Me.cmbContact.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Contact"
        Me.GridColumn2.FieldName = "Contact"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'EscrowCategory
        '
        Me.EscrowCategory.Caption = "Category"
        Me.EscrowCategory.ColumnEdit = Me.cmbCategory
        Me.EscrowCategory.FieldName = "EscrowCategory"
        Me.EscrowCategory.Name = "EscrowCategory"
        Me.EscrowCategory.Visible = True
        Me.EscrowCategory.Width = 160
        '
        'cmbCategory
        '
        Me.cmbCategory.AutoHeight = False
        Me.cmbCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategory.DisplayMember = "Category"
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.ValueMember = "ID"
        Me.cmbCategory.View = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Category"
        Me.GridColumn1.FieldName = "Category"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.ColumnEdit = Me.txt50
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colDescription.Visible = True
        Me.colDescription.Width = 160
        '
        'txt50
        '
        Me.txt50.AutoHeight = False
        Me.txt50.MaxLength = 50
        Me.txt50.Name = "txt50"
        '
        'colDefaultAmount
        '
        Me.colDefaultAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colDefaultAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDefaultAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colDefaultAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDefaultAmount.Caption = "Default Amount"
        Me.colDefaultAmount.DisplayFormat.FormatString = "#.00"
        Me.colDefaultAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDefaultAmount.FieldName = "DefaultAmount"
        Me.colDefaultAmount.Name = "colDefaultAmount"
        Me.colDefaultAmount.OptionsColumn.FixedWidth = True
        Me.colDefaultAmount.OptionsFilter.AllowAutoFilter = False
        Me.colDefaultAmount.OptionsFilter.AllowFilter = False
        Me.colDefaultAmount.Visible = True
        Me.colDefaultAmount.Width = 90
        '
        'colApplyTo
        '
        Me.colApplyTo.AppearanceHeader.Options.UseTextOptions = True
        Me.colApplyTo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colApplyTo.Caption = "All Props?"
        Me.colApplyTo.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colApplyTo.FieldName = "ApplyToAllProperties"
        Me.colApplyTo.Name = "colApplyTo"
        Me.colApplyTo.OptionsColumn.FixedWidth = True
        Me.colApplyTo.OptionsFilter.AllowAutoFilter = False
        Me.colApplyTo.OptionsFilter.AllowFilter = False
        Me.colApplyTo.Visible = True
        Me.colApplyTo.Width = 80
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'colDayOfMonth
        '
        Me.colDayOfMonth.AppearanceCell.Options.UseTextOptions = True
        Me.colDayOfMonth.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDayOfMonth.AppearanceHeader.Options.UseTextOptions = True
        Me.colDayOfMonth.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDayOfMonth.Caption = "Day of Month"
        Me.colDayOfMonth.ColumnEdit = Me.cmbDayOfMonth
        Me.colDayOfMonth.FieldName = "DayOfMonth"
        Me.colDayOfMonth.Name = "colDayOfMonth"
        Me.colDayOfMonth.OptionsColumn.FixedWidth = True
        Me.colDayOfMonth.OptionsFilter.AllowAutoFilter = False
        Me.colDayOfMonth.OptionsFilter.AllowFilter = False
        Me.colDayOfMonth.ToolTip = "Day of month to apply the charge. If this is a value higher than the number of day" & _
    "s in the current month then the last day of the current month will be used"
        Me.colDayOfMonth.Visible = True
        Me.colDayOfMonth.Width = 80
        '
        'cmbDayOfMonth
        '
        Me.cmbDayOfMonth.AutoHeight = False
        Me.cmbDayOfMonth.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDayOfMonth.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbDayOfMonth.Name = "cmbDayOfMonth"
        Me.cmbDayOfMonth.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "ID"
        Me.GridColumn4.FieldName = "ID"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "Process Automatically?"
        Me.GridColumn6.ColumnEdit = Me.ckAutoProcess
        Me.GridColumn6.FieldName = "AutoProcessEnabled"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.Width = 219
        '
        'ckAutoProcess
        '
        Me.ckAutoProcess.AutoHeight = False
        Me.ckAutoProcess.Caption = "Check"
        Me.ckAutoProcess.Name = "ckAutoProcess"
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "Jan"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn7.FieldName = "Jan"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.FixedWidth = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.Width = 45
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.Caption = "Feb"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn8.FieldName = "Feb"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.Width = 45
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "Mar"
        Me.GridColumn9.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn9.FieldName = "Mar"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.FixedWidth = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.Width = 45
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.Caption = "Apr"
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn10.FieldName = "Apr"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.FixedWidth = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.Width = 45
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.Caption = "May"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn11.FieldName = "May"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.Width = 45
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "Jun"
        Me.GridColumn12.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn12.FieldName = "Jun"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.FixedWidth = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.Width = 45
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "Jul"
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn13.FieldName = "Jul"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.FixedWidth = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.Width = 45
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.Caption = "Aug"
        Me.GridColumn14.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn14.FieldName = "Aug"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.FixedWidth = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.Width = 45
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "Sep"
        Me.GridColumn15.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn15.FieldName = "Sep"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.FixedWidth = True
        Me.GridColumn15.Visible = True
        Me.GridColumn15.Width = 45
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.Caption = "Oct"
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn16.FieldName = "Oct"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.FixedWidth = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.Width = 45
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.Caption = "Nov"
        Me.GridColumn17.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn17.FieldName = "Nov"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.FixedWidth = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.Width = 45
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Dec"
        Me.GridColumn18.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn18.FieldName = "Dec"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.FixedWidth = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.Width = 45
        '
        'colDateLastProcessed
        '
        Me.colDateLastProcessed.Caption = "Last Processed"
        Me.colDateLastProcessed.DisplayFormat.FormatString = "d"
        Me.colDateLastProcessed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateLastProcessed.FieldName = "DateLastProcessed"
        Me.colDateLastProcessed.Name = "colDateLastProcessed"
        Me.colDateLastProcessed.OptionsColumn.AllowEdit = False
        Me.colDateLastProcessed.OptionsColumn.AllowFocus = False
        Me.colDateLastProcessed.Visible = True
        Me.colDateLastProcessed.Width = 127
        '
        'btnLog
        '
        Me.btnLog.AutoHeight = False
        Me.btnLog.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Click for log", Nothing, Nothing, True)})
        Me.btnLog.Name = "btnLog"
        '
        'btnViewLog
        '
        Me.btnViewLog.AutoHeight = False
        Me.btnViewLog.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnViewLog.Name = "btnViewLog"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1043, 577)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridEscrowRecurringPayments
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(746, 508)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridEscrowRecurringPaymentsProperties
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(746, 31)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(293, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(293, 31)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(293, 508)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PanelControl2
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 539)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(111, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(746, 34)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PanelControl3
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(746, 539)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(111, 34)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(293, 34)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PanelControl4
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(105, 31)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1039, 31)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'bsEscrowRecurringPayments
        '
        '
        'bsEscrowRecurringPaymentsProperties
        '
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.LayoutControl1)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(1043, 577)
        Me.pnlControls.TabIndex = 3
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "General Settings"
        Me.GridBand1.Columns.Add(Me.colContact)
        Me.GridBand1.Columns.Add(Me.EscrowCategory)
        Me.GridBand1.Columns.Add(Me.colDescription)
        Me.GridBand1.Columns.Add(Me.colDefaultAmount)
        Me.GridBand1.Columns.Add(Me.colApplyTo)
        Me.GridBand1.Columns.Add(Me.colDayOfMonth)
        Me.GridBand1.Columns.Add(Me.GridColumn4)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 726
        '
        'GridBandAutoProcess
        '
        Me.GridBandAutoProcess.Caption = "Auto Process Settings"
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn6)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn7)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn8)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn9)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn10)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn11)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn12)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn13)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn14)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn15)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn16)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn17)
        Me.GridBandAutoProcess.Columns.Add(Me.GridColumn18)
        Me.GridBandAutoProcess.Columns.Add(Me.colDateLastProcessed)
        Me.GridBandAutoProcess.Name = "GridBandAutoProcess"
        Me.GridBandAutoProcess.VisibleIndex = 1
        Me.GridBandAutoProcess.Width = 886
        '
        'panelRecurringCharges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "panelRecurringCharges"
        Me.Size = New System.Drawing.Size(1043, 577)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.cmbMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridEscrowRecurringPaymentsProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEscrowRecurringPaymentsProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPropertyLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEscrowRecurringPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEscrowRecurringPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDayOfMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAutoProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnViewLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsEscrowRecurringPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsEscrowRecurringPaymentsProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnProcessRecurringPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbMonth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRemoveProperty As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddProperty As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDeleteRecurringPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddRecurringPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridEscrowRecurringPaymentsProperties As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewEscrowRecurringPaymentsProperties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdPropertyLookUp As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Amount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridEscrowRecurringPayments As DevExpress.XtraGrid.GridControl
    Friend WithEvents cmbContact As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bsEscrowRecurringPayments As System.Windows.Forms.BindingSource
    Friend WithEvents bsEscrowRecurringPaymentsProperties As System.Windows.Forms.BindingSource
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbCategory As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbDayOfMonth As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents txt50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ckAutoProcess As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridViewEscrowRecurringPayments As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colContact As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents EscrowCategory As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDefaultAmount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colApplyTo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDayOfMonth As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDateLastProcessed As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnLog As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnViewLog As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnViewProcessingLog As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandAutoProcess As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
