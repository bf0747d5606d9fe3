<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelQuoteAdditions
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.BSQuoteAdditions = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridQuoteAdditions = New DevExpress.XtraGrid.GridControl()
        Me.GridViewQuoteAdditions = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.grpApplyToProperties = New DevExpress.XtraEditors.GroupControl()
        Me.gridSelectedProperties = New DevExpress.XtraGrid.GridControl()
        Me.BSSelectedProperties = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewSelectedProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRemoveSelectedProperty = New DevExpress.XtraEditors.SimpleButton()
        Me.grpSelectProperties = New DevExpress.XtraEditors.GroupControl()
        Me.gridSelectProperties = New DevExpress.XtraGrid.GridControl()
        Me.BSSelectProperties = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewSelectProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddToList = New DevExpress.XtraEditors.SimpleButton()
        Me.groQuoteAdditionsSettings = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ckRentalGuardian = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlPercentageFee = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPercentageFeeAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.ckPercentageFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckIsDiscountCode = New DevExpress.XtraEditors.CheckEdit()
        Me.grpCleaningFeeSplit = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPercentOfFeeToMConOwnerBooking = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPercentOfFeeToMConMCBooking = New DevExpress.XtraEditors.SpinEdit()
        Me.ckChargeTax3 = New DevExpress.XtraEditors.CheckEdit()
        Me.ckAllowOwnerToAddItem = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowInCart = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ckApplyToAllProperties = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.ckMandatory = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlDailyFee = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDailyFeeMCAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinimumMCCharge = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.pnlFlatFee = New DevExpress.XtraEditors.PanelControl()
        Me.txtFlatFeeMCAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ckFlatFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckDailyFee = New DevExpress.XtraEditors.CheckEdit()
        Me.grpToolBar = New DevExpress.XtraEditors.GroupControl()
        Me.btnDeleteQA = New DevExpress.XtraEditors.SimpleButton()
        Me.popupBtnAddNewQA = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddNewQA = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.txtNewItemDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewItemCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancelAddNewCA = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddNewQA = New DevExpress.XtraEditors.SimpleButton()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.BSQuoteAdditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridQuoteAdditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewQuoteAdditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.grpApplyToProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpApplyToProperties.SuspendLayout()
        CType(Me.gridSelectedProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSelectedProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSelectedProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.grpSelectProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSelectProperties.SuspendLayout()
        CType(Me.gridSelectProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSelectProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSelectProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.groQuoteAdditionsSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groQuoteAdditionsSettings.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ckRentalGuardian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPercentageFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPercentageFee.SuspendLayout()
        CType(Me.txtPercentageFeeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPercentageFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIsDiscountCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCleaningFeeSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCleaningFeeSplit.SuspendLayout()
        CType(Me.txtPercentOfFeeToMConOwnerBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentOfFeeToMConMCBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAllowOwnerToAddItem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowInCart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckApplyToAllProperties.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMandatory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDailyFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDailyFee.SuspendLayout()
        CType(Me.txtDailyFeeMCAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinimumMCCharge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFlatFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFlatFee.SuspendLayout()
        CType(Me.txtFlatFeeMCAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFlatFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDailyFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpToolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpToolBar.SuspendLayout()
        CType(Me.popupAddNewQA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddNewQA.SuspendLayout()
        CType(Me.txtNewItemDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewItemCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridQuoteAdditions
        '
        Me.GridQuoteAdditions.DataSource = Me.BSQuoteAdditions
        Me.GridQuoteAdditions.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridQuoteAdditions.Location = New System.Drawing.Point(0, 0)
        Me.GridQuoteAdditions.MainView = Me.GridViewQuoteAdditions
        Me.GridQuoteAdditions.Name = "GridQuoteAdditions"
        Me.GridQuoteAdditions.Size = New System.Drawing.Size(238, 498)
        Me.GridQuoteAdditions.TabIndex = 0
        Me.GridQuoteAdditions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewQuoteAdditions})
        '
        'GridViewQuoteAdditions
        '
        Me.GridViewQuoteAdditions.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemCode, Me.colItemDescription, Me.GridColumn4})
        Me.GridViewQuoteAdditions.GridControl = Me.GridQuoteAdditions
        Me.GridViewQuoteAdditions.Name = "GridViewQuoteAdditions"
        Me.GridViewQuoteAdditions.OptionsBehavior.Editable = False
        Me.GridViewQuoteAdditions.OptionsCustomization.AllowFilter = False
        Me.GridViewQuoteAdditions.OptionsCustomization.AllowGroup = False
        Me.GridViewQuoteAdditions.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewQuoteAdditions.OptionsView.ShowGroupPanel = False
        Me.GridViewQuoteAdditions.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colItemCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colItemCode
        '
        Me.colItemCode.Caption = "Code"
        Me.colItemCode.FieldName = "ItemCode"
        Me.colItemCode.Name = "colItemCode"
        Me.colItemCode.OptionsColumn.FixedWidth = True
        Me.colItemCode.Visible = True
        Me.colItemCode.VisibleIndex = 0
        Me.colItemCode.Width = 55
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Description"
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 1
        Me.colItemDescription.Width = 172
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "ID"
        Me.GridColumn4.FieldName = "ID"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.grpApplyToProperties)
        Me.pnlControls.Controls.Add(Me.grpSelectProperties)
        Me.pnlControls.Controls.Add(Me.groQuoteAdditionsSettings)
        Me.pnlControls.Controls.Add(Me.GridQuoteAdditions)
        Me.pnlControls.Controls.Add(Me.grpToolBar)
        Me.pnlControls.Location = New System.Drawing.Point(27, 18)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(844, 539)
        Me.pnlControls.TabIndex = 1
        '
        'grpApplyToProperties
        '
        Me.grpApplyToProperties.Controls.Add(Me.gridSelectedProperties)
        Me.grpApplyToProperties.Controls.Add(Me.PanelControl3)
        Me.grpApplyToProperties.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpApplyToProperties.Location = New System.Drawing.Point(658, 0)
        Me.grpApplyToProperties.Name = "grpApplyToProperties"
        Me.grpApplyToProperties.Size = New System.Drawing.Size(140, 498)
        Me.grpApplyToProperties.TabIndex = 3
        Me.grpApplyToProperties.Text = "Selected Properties"
        '
        'gridSelectedProperties
        '
        Me.gridSelectedProperties.AllowDrop = True
        Me.gridSelectedProperties.DataSource = Me.BSSelectedProperties
        Me.gridSelectedProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSelectedProperties.Location = New System.Drawing.Point(2, 21)
        Me.gridSelectedProperties.MainView = Me.GridViewSelectedProperties
        Me.gridSelectedProperties.MenuManager = Me.BarManager1
        Me.gridSelectedProperties.Name = "gridSelectedProperties"
        Me.gridSelectedProperties.Size = New System.Drawing.Size(136, 447)
        Me.gridSelectedProperties.TabIndex = 3
        Me.gridSelectedProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSelectedProperties})
        '
        'BSSelectedProperties
        '
        '
        'GridViewSelectedProperties
        '
        Me.GridViewSelectedProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridViewSelectedProperties.GridControl = Me.gridSelectedProperties
        Me.GridViewSelectedProperties.Name = "GridViewSelectedProperties"
        Me.GridViewSelectedProperties.OptionsBehavior.Editable = False
        Me.GridViewSelectedProperties.OptionsCustomization.AllowGroup = False
        Me.GridViewSelectedProperties.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSelectedProperties.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSelectedProperties.OptionsView.ShowColumnHeaders = False
        Me.GridViewSelectedProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewSelectedProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Property"
        Me.GridColumn3.FieldName = "MCPropertyName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MaxItemId = 0
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1480, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 775)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1480, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 775)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1480, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 775)
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnRemoveSelectedProperty)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 468)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(136, 28)
        Me.PanelControl3.TabIndex = 2
        '
        'btnRemoveSelectedProperty
        '
        Me.btnRemoveSelectedProperty.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRemoveSelectedProperty.Image = My.Resources.Resources.navCancel16
        Me.btnRemoveSelectedProperty.Location = New System.Drawing.Point(0, 0)
        Me.btnRemoveSelectedProperty.Name = "btnRemoveSelectedProperty"
        Me.btnRemoveSelectedProperty.Size = New System.Drawing.Size(75, 28)
        Me.btnRemoveSelectedProperty.TabIndex = 3
        Me.btnRemoveSelectedProperty.Text = "< Remove"
        '
        'grpSelectProperties
        '
        Me.grpSelectProperties.Controls.Add(Me.gridSelectProperties)
        Me.grpSelectProperties.Controls.Add(Me.PanelControl2)
        Me.grpSelectProperties.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpSelectProperties.Location = New System.Drawing.Point(518, 0)
        Me.grpSelectProperties.Name = "grpSelectProperties"
        Me.grpSelectProperties.Size = New System.Drawing.Size(140, 498)
        Me.grpSelectProperties.TabIndex = 15
        Me.grpSelectProperties.Text = "Select Properties"
        '
        'gridSelectProperties
        '
        Me.gridSelectProperties.DataSource = Me.BSSelectProperties
        Me.gridSelectProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSelectProperties.Location = New System.Drawing.Point(2, 21)
        Me.gridSelectProperties.MainView = Me.GridViewSelectProperties
        Me.gridSelectProperties.MenuManager = Me.BarManager1
        Me.gridSelectProperties.Name = "gridSelectProperties"
        Me.gridSelectProperties.Size = New System.Drawing.Size(136, 447)
        Me.gridSelectProperties.TabIndex = 1
        Me.gridSelectProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSelectProperties})
        '
        'BSSelectProperties
        '
        '
        'GridViewSelectProperties
        '
        Me.GridViewSelectProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridViewSelectProperties.GridControl = Me.gridSelectProperties
        Me.GridViewSelectProperties.Name = "GridViewSelectProperties"
        Me.GridViewSelectProperties.OptionsBehavior.Editable = False
        Me.GridViewSelectProperties.OptionsCustomization.AllowGroup = False
        Me.GridViewSelectProperties.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSelectProperties.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSelectProperties.OptionsView.ShowColumnHeaders = False
        Me.GridViewSelectProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewSelectProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Property"
        Me.GridColumn1.FieldName = "MCPropertyName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "ID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ShowInCustomizationForm = False
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnAddToList)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 468)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(136, 28)
        Me.PanelControl2.TabIndex = 0
        '
        'btnAddToList
        '
        Me.btnAddToList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddToList.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.btnAddToList.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAddToList.Location = New System.Drawing.Point(0, 0)
        Me.btnAddToList.Name = "btnAddToList"
        Me.btnAddToList.Size = New System.Drawing.Size(68, 28)
        Me.btnAddToList.TabIndex = 0
        Me.btnAddToList.Text = "Add >"
        '
        'groQuoteAdditionsSettings
        '
        Me.groQuoteAdditionsSettings.Controls.Add(Me.PanelControl1)
        Me.groQuoteAdditionsSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.groQuoteAdditionsSettings.Location = New System.Drawing.Point(238, 0)
        Me.groQuoteAdditionsSettings.Name = "groQuoteAdditionsSettings"
        Me.groQuoteAdditionsSettings.Size = New System.Drawing.Size(280, 498)
        Me.groQuoteAdditionsSettings.TabIndex = 1
        Me.groQuoteAdditionsSettings.Text = "Settings"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ckRentalGuardian)
        Me.PanelControl1.Controls.Add(Me.pnlPercentageFee)
        Me.PanelControl1.Controls.Add(Me.ckPercentageFee)
        Me.PanelControl1.Controls.Add(Me.ckIsDiscountCode)
        Me.PanelControl1.Controls.Add(Me.grpCleaningFeeSplit)
        Me.PanelControl1.Controls.Add(Me.ckChargeTax3)
        Me.PanelControl1.Controls.Add(Me.ckAllowOwnerToAddItem)
        Me.PanelControl1.Controls.Add(Me.ckShowInCart)
        Me.PanelControl1.Controls.Add(Me.ckChargeTax2)
        Me.PanelControl1.Controls.Add(Me.ckChargeTax1)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.ckApplyToAllProperties)
        Me.PanelControl1.Controls.Add(Me.txtCode)
        Me.PanelControl1.Controls.Add(Me.ckMandatory)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.pnlDailyFee)
        Me.PanelControl1.Controls.Add(Me.txtDescription)
        Me.PanelControl1.Controls.Add(Me.pnlFlatFee)
        Me.PanelControl1.Controls.Add(Me.ckFlatFee)
        Me.PanelControl1.Controls.Add(Me.ckDailyFee)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(276, 471)
        Me.PanelControl1.TabIndex = 14
        '
        'ckRentalGuardian
        '
        Me.ckRentalGuardian.Location = New System.Drawing.Point(129, 154)
        Me.ckRentalGuardian.MenuManager = Me.BarManager1
        Me.ckRentalGuardian.Name = "ckRentalGuardian"
        Me.ckRentalGuardian.Properties.Caption = "Rental Guardian?"
        Me.ckRentalGuardian.Size = New System.Drawing.Size(124, 19)
        Me.ckRentalGuardian.TabIndex = 114
        Me.ckRentalGuardian.Visible = False
        '
        'pnlPercentageFee
        '
        Me.pnlPercentageFee.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPercentageFee.Controls.Add(Me.LabelControl9)
        Me.pnlPercentageFee.Controls.Add(Me.txtPercentageFeeAmount)
        Me.pnlPercentageFee.Controls.Add(Me.LabelControl7)
        Me.pnlPercentageFee.Location = New System.Drawing.Point(24, 354)
        Me.pnlPercentageFee.Name = "pnlPercentageFee"
        Me.pnlPercentageFee.Size = New System.Drawing.Size(240, 33)
        Me.pnlPercentageFee.TabIndex = 113
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(115, 6)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl9.TabIndex = 8
        Me.LabelControl9.Text = "%"
        '
        'txtPercentageFeeAmount
        '
        Me.txtPercentageFeeAmount.Location = New System.Drawing.Point(56, 3)
        Me.txtPercentageFeeAmount.MenuManager = Me.BarManager1
        Me.txtPercentageFeeAmount.Name = "txtPercentageFeeAmount"
        Me.txtPercentageFeeAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPercentageFeeAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPercentageFeeAmount.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtPercentageFeeAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPercentageFeeAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPercentageFeeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPercentageFeeAmount.Properties.Mask.ShowPlaceHolders = False
        Me.txtPercentageFeeAmount.Size = New System.Drawing.Size(53, 20)
        Me.txtPercentageFeeAmount.TabIndex = 7
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "Amount"
        '
        'ckPercentageFee
        '
        Me.ckPercentageFee.Location = New System.Drawing.Point(3, 333)
        Me.ckPercentageFee.MenuManager = Me.BarManager1
        Me.ckPercentageFee.Name = "ckPercentageFee"
        Me.ckPercentageFee.Properties.Caption = "Percentage?"
        Me.ckPercentageFee.Properties.RadioGroupIndex = 0
        Me.ckPercentageFee.Size = New System.Drawing.Size(89, 19)
        Me.ckPercentageFee.TabIndex = 112
        Me.ckPercentageFee.TabStop = False
        '
        'ckIsDiscountCode
        '
        Me.ckIsDiscountCode.Location = New System.Drawing.Point(161, 4)
        Me.ckIsDiscountCode.MenuManager = Me.BarManager1
        Me.ckIsDiscountCode.Name = "ckIsDiscountCode"
        Me.ckIsDiscountCode.Properties.Caption = "Discount code?"
        Me.ckIsDiscountCode.Size = New System.Drawing.Size(103, 19)
        Me.ckIsDiscountCode.TabIndex = 111
        Me.ckIsDiscountCode.TabStop = False
        '
        'grpCleaningFeeSplit
        '
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl27)
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl26)
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl24)
        Me.grpCleaningFeeSplit.Controls.Add(Me.txtPercentOfFeeToMConOwnerBooking)
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl25)
        Me.grpCleaningFeeSplit.Controls.Add(Me.txtPercentOfFeeToMConMCBooking)
        Me.grpCleaningFeeSplit.Location = New System.Drawing.Point(24, 392)
        Me.grpCleaningFeeSplit.Name = "grpCleaningFeeSplit"
        Me.grpCleaningFeeSplit.Size = New System.Drawing.Size(240, 71)
        Me.grpCleaningFeeSplit.TabIndex = 110
        Me.grpCleaningFeeSplit.Text = "Percent of fee to MC"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(194, 44)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl27.TabIndex = 54
        Me.LabelControl27.Text = "%"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(67, 43)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl26.TabIndex = 53
        Me.LabelControl26.Text = "%"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(8, 24)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl24.TabIndex = 1
        Me.LabelControl24.Text = "MC Bookings"
        '
        'txtPercentOfFeeToMConOwnerBooking
        '
        Me.txtPercentOfFeeToMConOwnerBooking.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPercentOfFeeToMConOwnerBooking.Location = New System.Drawing.Point(134, 41)
        Me.txtPercentOfFeeToMConOwnerBooking.Name = "txtPercentOfFeeToMConOwnerBooking"
        Me.txtPercentOfFeeToMConOwnerBooking.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPercentOfFeeToMConOwnerBooking.Properties.IsFloatValue = False
        Me.txtPercentOfFeeToMConOwnerBooking.Properties.Mask.EditMask = "n0"
        Me.txtPercentOfFeeToMConOwnerBooking.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtPercentOfFeeToMConOwnerBooking.Size = New System.Drawing.Size(54, 20)
        ToolTipTitleItem7.Text = "Quotes Validity"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "When you or a guest saves a quote, this is the number of days the quote is valid " & _
            "for." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After this time, the quote details will be save" & _
            "d in a quote archive for your future reference."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem8)
        Me.txtPercentOfFeeToMConOwnerBooking.SuperTip = SuperToolTip4
        Me.txtPercentOfFeeToMConOwnerBooking.TabIndex = 52
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(134, 24)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl25.TabIndex = 2
        Me.LabelControl25.Text = "Owner Bookings"
        '
        'txtPercentOfFeeToMConMCBooking
        '
        Me.txtPercentOfFeeToMConMCBooking.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPercentOfFeeToMConMCBooking.Location = New System.Drawing.Point(8, 40)
        Me.txtPercentOfFeeToMConMCBooking.Name = "txtPercentOfFeeToMConMCBooking"
        Me.txtPercentOfFeeToMConMCBooking.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPercentOfFeeToMConMCBooking.Properties.IsFloatValue = False
        Me.txtPercentOfFeeToMConMCBooking.Properties.Mask.EditMask = "n0"
        Me.txtPercentOfFeeToMConMCBooking.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtPercentOfFeeToMConMCBooking.Size = New System.Drawing.Size(54, 20)
        ToolTipTitleItem9.Text = "Quotes Validity"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "When you or a guest saves a quote, this is the number of days the quote is valid " & _
            "for." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After this time, the quote details will be save" & _
            "d in a quote archive for your future reference."
        SuperToolTip3.Items.Add(ToolTipTitleItem9)
        SuperToolTip3.Items.Add(ToolTipItem10)
        Me.txtPercentOfFeeToMConMCBooking.SuperTip = SuperToolTip3
        Me.txtPercentOfFeeToMConMCBooking.TabIndex = 51
        '
        'ckChargeTax3
        '
        Me.ckChargeTax3.Location = New System.Drawing.Point(129, 105)
        Me.ckChargeTax3.MenuManager = Me.BarManager1
        Me.ckChargeTax3.Name = "ckChargeTax3"
        Me.ckChargeTax3.Properties.Caption = "Charge Tax 3?"
        Me.ckChargeTax3.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax3.TabIndex = 16
        '
        'ckAllowOwnerToAddItem
        '
        Me.ckAllowOwnerToAddItem.Location = New System.Drawing.Point(3, 129)
        Me.ckAllowOwnerToAddItem.MenuManager = Me.BarManager1
        Me.ckAllowOwnerToAddItem.Name = "ckAllowOwnerToAddItem"
        Me.ckAllowOwnerToAddItem.Properties.Caption = "Allow Owners to add to their Bookings?"
        Me.ckAllowOwnerToAddItem.Size = New System.Drawing.Size(250, 19)
        Me.ckAllowOwnerToAddItem.TabIndex = 18
        '
        'ckShowInCart
        '
        Me.ckShowInCart.Location = New System.Drawing.Point(3, 105)
        Me.ckShowInCart.MenuManager = Me.BarManager1
        Me.ckShowInCart.Name = "ckShowInCart"
        Me.ckShowInCart.Properties.Caption = "Show in Online Cart?"
        Me.ckShowInCart.Size = New System.Drawing.Size(130, 19)
        Me.ckShowInCart.TabIndex = 17
        '
        'ckChargeTax2
        '
        Me.ckChargeTax2.Location = New System.Drawing.Point(129, 80)
        Me.ckChargeTax2.MenuManager = Me.BarManager1
        Me.ckChargeTax2.Name = "ckChargeTax2"
        Me.ckChargeTax2.Properties.Caption = "Charge Tax 2?"
        Me.ckChargeTax2.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax2.TabIndex = 15
        '
        'ckChargeTax1
        '
        Me.ckChargeTax1.Location = New System.Drawing.Point(129, 55)
        Me.ckChargeTax1.MenuManager = Me.BarManager1
        Me.ckChargeTax1.Name = "ckChargeTax1"
        Me.ckChargeTax1.Properties.Caption = "Charge Tax 1?"
        Me.ckChargeTax1.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax1.TabIndex = 14
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Code"
        '
        'ckApplyToAllProperties
        '
        Me.ckApplyToAllProperties.Location = New System.Drawing.Point(3, 80)
        Me.ckApplyToAllProperties.MenuManager = Me.BarManager1
        Me.ckApplyToAllProperties.Name = "ckApplyToAllProperties"
        Me.ckApplyToAllProperties.Properties.Caption = "All properties?"
        Me.ckApplyToAllProperties.Size = New System.Drawing.Size(103, 19)
        Me.ckApplyToAllProperties.TabIndex = 13
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(74, 3)
        Me.txtCode.MenuManager = Me.BarManager1
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.MaxLength = 10
        Me.txtCode.Size = New System.Drawing.Size(72, 20)
        Me.txtCode.TabIndex = 1
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "You must enter a code"
        ConditionValidationRule7.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DxValidationProvider1.SetValidationRule(Me.txtCode, ConditionValidationRule7)
        '
        'ckMandatory
        '
        Me.ckMandatory.Location = New System.Drawing.Point(3, 55)
        Me.ckMandatory.MenuManager = Me.BarManager1
        Me.ckMandatory.Name = "ckMandatory"
        Me.ckMandatory.Properties.Caption = "Mandatory?"
        Me.ckMandatory.Size = New System.Drawing.Size(103, 19)
        Me.ckMandatory.TabIndex = 10
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Description"
        '
        'pnlDailyFee
        '
        Me.pnlDailyFee.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDailyFee.Controls.Add(Me.LabelControl14)
        Me.pnlDailyFee.Controls.Add(Me.txtDailyFeeMCAmount)
        Me.pnlDailyFee.Controls.Add(Me.LabelControl8)
        Me.pnlDailyFee.Controls.Add(Me.txtMinimumMCCharge)
        Me.pnlDailyFee.Controls.Add(Me.LabelControl6)
        Me.pnlDailyFee.Location = New System.Drawing.Point(24, 242)
        Me.pnlDailyFee.Name = "pnlDailyFee"
        Me.pnlDailyFee.Size = New System.Drawing.Size(240, 85)
        Me.pnlDailyFee.TabIndex = 9
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(3, 59)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl14.TabIndex = 18
        Me.LabelControl14.Text = "Amount"
        '
        'txtDailyFeeMCAmount
        '
        Me.txtDailyFeeMCAmount.Location = New System.Drawing.Point(56, 5)
        Me.txtDailyFeeMCAmount.MenuManager = Me.BarManager1
        Me.txtDailyFeeMCAmount.Name = "txtDailyFeeMCAmount"
        Me.txtDailyFeeMCAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDailyFeeMCAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDailyFeeMCAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDailyFeeMCAmount.Properties.Mask.ShowPlaceHolders = False
        Me.txtDailyFeeMCAmount.Size = New System.Drawing.Size(53, 20)
        Me.txtDailyFeeMCAmount.TabIndex = 7
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(3, 31)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(227, 18)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "Minimum amount (0 or blank = no minimum)"
        '
        'txtMinimumMCCharge
        '
        Me.txtMinimumMCCharge.Location = New System.Drawing.Point(56, 56)
        Me.txtMinimumMCCharge.MenuManager = Me.BarManager1
        Me.txtMinimumMCCharge.Name = "txtMinimumMCCharge"
        Me.txtMinimumMCCharge.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMinimumMCCharge.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMinimumMCCharge.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMinimumMCCharge.Properties.Mask.ShowPlaceHolders = False
        Me.txtMinimumMCCharge.Size = New System.Drawing.Size(53, 20)
        Me.txtMinimumMCCharge.TabIndex = 12
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(3, 8)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "Amount"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(74, 29)
        Me.txtDescription.MenuManager = Me.BarManager1
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.MaxLength = 50
        Me.txtDescription.Size = New System.Drawing.Size(179, 20)
        Me.txtDescription.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "You must enter a description"
        ConditionValidationRule2.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DxValidationProvider1.SetValidationRule(Me.txtDescription, ConditionValidationRule2)
        '
        'pnlFlatFee
        '
        Me.pnlFlatFee.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlFlatFee.Controls.Add(Me.txtFlatFeeMCAmount)
        Me.pnlFlatFee.Controls.Add(Me.LabelControl5)
        Me.pnlFlatFee.Location = New System.Drawing.Point(24, 183)
        Me.pnlFlatFee.Name = "pnlFlatFee"
        Me.pnlFlatFee.Size = New System.Drawing.Size(240, 33)
        Me.pnlFlatFee.TabIndex = 8
        '
        'txtFlatFeeMCAmount
        '
        Me.txtFlatFeeMCAmount.Location = New System.Drawing.Point(56, 3)
        Me.txtFlatFeeMCAmount.MenuManager = Me.BarManager1
        Me.txtFlatFeeMCAmount.Name = "txtFlatFeeMCAmount"
        Me.txtFlatFeeMCAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFlatFeeMCAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtFlatFeeMCAmount.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtFlatFeeMCAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFlatFeeMCAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFlatFeeMCAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFlatFeeMCAmount.Properties.Mask.ShowPlaceHolders = False
        Me.txtFlatFeeMCAmount.Size = New System.Drawing.Size(53, 20)
        Me.txtFlatFeeMCAmount.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Amount"
        '
        'ckFlatFee
        '
        Me.ckFlatFee.Location = New System.Drawing.Point(3, 164)
        Me.ckFlatFee.MenuManager = Me.BarManager1
        Me.ckFlatFee.Name = "ckFlatFee"
        Me.ckFlatFee.Properties.Caption = "Fixed amount?"
        Me.ckFlatFee.Properties.RadioGroupIndex = 0
        Me.ckFlatFee.Size = New System.Drawing.Size(103, 19)
        Me.ckFlatFee.TabIndex = 4
        Me.ckFlatFee.TabStop = False
        '
        'ckDailyFee
        '
        Me.ckDailyFee.Location = New System.Drawing.Point(3, 222)
        Me.ckDailyFee.MenuManager = Me.BarManager1
        Me.ckDailyFee.Name = "ckDailyFee"
        Me.ckDailyFee.Properties.Caption = "Daily amount?"
        Me.ckDailyFee.Properties.RadioGroupIndex = 0
        Me.ckDailyFee.Size = New System.Drawing.Size(120, 19)
        Me.ckDailyFee.TabIndex = 5
        Me.ckDailyFee.TabStop = False
        '
        'grpToolBar
        '
        Me.grpToolBar.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.grpToolBar.Controls.Add(Me.btnDeleteQA)
        Me.grpToolBar.Controls.Add(Me.popupBtnAddNewQA)
        Me.grpToolBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpToolBar.Location = New System.Drawing.Point(0, 498)
        Me.grpToolBar.Name = "grpToolBar"
        Me.grpToolBar.Size = New System.Drawing.Size(844, 41)
        Me.grpToolBar.TabIndex = 2
        '
        'btnDeleteQA
        '
        Me.btnDeleteQA.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteQA.Location = New System.Drawing.Point(25, 6)
        Me.btnDeleteQA.Name = "btnDeleteQA"
        Me.btnDeleteQA.Size = New System.Drawing.Size(85, 29)
        Me.btnDeleteQA.TabIndex = 2
        Me.btnDeleteQA.Text = "Delete"
        '
        'popupBtnAddNewQA
        '
        Me.popupBtnAddNewQA.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.popupBtnAddNewQA.DropDownControl = Me.popupAddNewQA
        Me.popupBtnAddNewQA.Image = My.Resources.Resources.navAddBooking16
        Me.popupBtnAddNewQA.Location = New System.Drawing.Point(125, 6)
        Me.popupBtnAddNewQA.MenuManager = Me.BarManager1
        Me.popupBtnAddNewQA.Name = "popupBtnAddNewQA"
        Me.popupBtnAddNewQA.Size = New System.Drawing.Size(91, 29)
        Me.popupBtnAddNewQA.TabIndex = 0
        Me.popupBtnAddNewQA.Text = "Add new"
        '
        'popupAddNewQA
        '
        Me.popupAddNewQA.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddNewQA.Controls.Add(Me.txtNewItemDescription)
        Me.popupAddNewQA.Controls.Add(Me.LabelControl2)
        Me.popupAddNewQA.Controls.Add(Me.txtNewItemCode)
        Me.popupAddNewQA.Controls.Add(Me.LabelControl1)
        Me.popupAddNewQA.Controls.Add(Me.btnCancelAddNewCA)
        Me.popupAddNewQA.Controls.Add(Me.btnAddNewQA)
        Me.popupAddNewQA.Location = New System.Drawing.Point(27, 625)
        Me.popupAddNewQA.Manager = Me.BarManager1
        Me.popupAddNewQA.Name = "popupAddNewQA"
        Me.popupAddNewQA.Size = New System.Drawing.Size(386, 98)
        Me.popupAddNewQA.TabIndex = 6
        Me.popupAddNewQA.Visible = False
        '
        'txtNewItemDescription
        '
        Me.txtNewItemDescription.Location = New System.Drawing.Point(79, 41)
        Me.txtNewItemDescription.MenuManager = Me.BarManager1
        Me.txtNewItemDescription.Name = "txtNewItemDescription"
        Me.txtNewItemDescription.Properties.MaxLength = 50
        Me.txtNewItemDescription.Properties.ValidateOnEnterKey = True
        Me.txtNewItemDescription.Size = New System.Drawing.Size(296, 20)
        Me.txtNewItemDescription.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "You must enter a Description"
        ConditionValidationRule3.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DxValidationProvider1.SetValidationRule(Me.txtNewItemDescription, ConditionValidationRule3)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 44)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Description"
        '
        'txtNewItemCode
        '
        Me.txtNewItemCode.Location = New System.Drawing.Point(79, 15)
        Me.txtNewItemCode.MenuManager = Me.BarManager1
        Me.txtNewItemCode.Name = "txtNewItemCode"
        Me.txtNewItemCode.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNewItemCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNewItemCode.Properties.MaxLength = 10
        Me.txtNewItemCode.Properties.ValidateOnEnterKey = True
        Me.txtNewItemCode.Size = New System.Drawing.Size(73, 20)
        Me.txtNewItemCode.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "You must enter a Code"
        ConditionValidationRule4.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DxValidationProvider1.SetValidationRule(Me.txtNewItemCode, ConditionValidationRule4)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Item Code"
        '
        'btnCancelAddNewCA
        '
        Me.btnCancelAddNewCA.Image = My.Resources.Resources.navCancel16
        Me.btnCancelAddNewCA.Location = New System.Drawing.Point(229, 67)
        Me.btnCancelAddNewCA.Name = "btnCancelAddNewCA"
        Me.btnCancelAddNewCA.Size = New System.Drawing.Size(70, 24)
        Me.btnCancelAddNewCA.TabIndex = 1
        Me.btnCancelAddNewCA.Text = "Cancel"
        '
        'btnAddNewQA
        '
        Me.btnAddNewQA.Image = My.Resources.Resources.navAddBooking16
        Me.btnAddNewQA.Location = New System.Drawing.Point(305, 67)
        Me.btnAddNewQA.Name = "btnAddNewQA"
        Me.btnAddNewQA.Size = New System.Drawing.Size(70, 24)
        Me.btnAddNewQA.TabIndex = 0
        Me.btnAddNewQA.Text = "Add"
        '
        'panelQuoteAdditions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupAddNewQA)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelQuoteAdditions"
        Me.Size = New System.Drawing.Size(1480, 775)
        CType(Me.BSQuoteAdditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridQuoteAdditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewQuoteAdditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        CType(Me.grpApplyToProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpApplyToProperties.ResumeLayout(False)
        CType(Me.gridSelectedProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSelectedProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSelectedProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.grpSelectProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelectProperties.ResumeLayout(False)
        CType(Me.gridSelectProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSelectProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSelectProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.groQuoteAdditionsSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groQuoteAdditionsSettings.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ckRentalGuardian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPercentageFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPercentageFee.ResumeLayout(False)
        Me.pnlPercentageFee.PerformLayout()
        CType(Me.txtPercentageFeeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPercentageFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIsDiscountCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCleaningFeeSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCleaningFeeSplit.ResumeLayout(False)
        Me.grpCleaningFeeSplit.PerformLayout()
        CType(Me.txtPercentOfFeeToMConOwnerBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentOfFeeToMConMCBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAllowOwnerToAddItem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowInCart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckApplyToAllProperties.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMandatory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDailyFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDailyFee.ResumeLayout(False)
        Me.pnlDailyFee.PerformLayout()
        CType(Me.txtDailyFeeMCAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinimumMCCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlFlatFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFlatFee.ResumeLayout(False)
        Me.pnlFlatFee.PerformLayout()
        CType(Me.txtFlatFeeMCAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFlatFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDailyFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpToolBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpToolBar.ResumeLayout(False)
        CType(Me.popupAddNewQA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddNewQA.ResumeLayout(False)
        Me.popupAddNewQA.PerformLayout()
        CType(Me.txtNewItemDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewItemCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BSQuoteAdditions As System.Windows.Forms.BindingSource
    Friend WithEvents GridQuoteAdditions As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewQuoteAdditions As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents groQuoteAdditionsSettings As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpToolBar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents popupBtnAddNewQA As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupAddNewQA As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents txtNewItemDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewItemCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancelAddNewCA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddNewQA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlDailyFee As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDailyFeeMCAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlFlatFee As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtFlatFeeMCAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckDailyFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckFlatFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckApplyToAllProperties As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtMinimumMCCharge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckMandatory As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnDeleteQA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpApplyToProperties As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpSelectProperties As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gridSelectedProperties As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSelectedProperties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gridSelectProperties As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSelectProperties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BSSelectedProperties As System.Windows.Forms.BindingSource
    Friend WithEvents BSSelectProperties As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRemoveSelectedProperty As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddToList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckChargeTax3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckShowInCart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckAllowOwnerToAddItem As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpCleaningFeeSplit As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPercentOfFeeToMConOwnerBooking As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPercentOfFeeToMConMCBooking As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckIsDiscountCode As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlPercentageFee As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPercentageFeeAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckPercentageFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckRentalGuardian As DevExpress.XtraEditors.CheckEdit
End Class
