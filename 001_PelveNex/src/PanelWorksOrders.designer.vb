Partial Class PanelWorksOrders
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWorksOrders))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        StyleFormatCondition4 = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsComplete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageListStatus = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colStaffMember = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.DateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlTools = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dteStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.ckShowComplete = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrintGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintMarkups = New DevExpress.XtraEditors.SimpleButton()
        Me.btnWOSummaryList = New DevExpress.XtraEditors.DropDownButton()
        Me.popupPrintWOSummaryList = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.radSortWOSummary = New DevExpress.XtraEditors.RadioGroup()
        Me.btnCancelViewWOSummary = New DevExpress.XtraEditors.SimpleButton()
        Me.btnViewWOSummaryList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTrackChanges = New DevExpress.XtraEditors.DropDownButton()
        Me.popupWOChanges = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.GridWOTracking = New DevExpress.XtraGrid.GridControl()
        Me.GridViewWOTracking = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnPrintSelected = New DevExpress.XtraEditors.SimpleButton()
        Me.popupBtnEmailWO = New DevExpress.XtraEditors.DropDownButton()
        Me.popupEmailWO = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ckCopyToSelf = New DevExpress.XtraEditors.CheckEdit()
        Me.radPlaintext = New DevExpress.XtraEditors.RadioGroup()
        Me.btnEmailWO = New DevExpress.XtraEditors.SimpleButton()
        Me.grpOwnerAccount = New DevExpress.XtraEditors.GroupControl()
        Me.btnWorksOrderToEscrow = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnAddWorksOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteWorksOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.GridWorksOrders = New DevExpress.XtraGrid.GridControl()
        Me.GridViewWorksOrders = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.MCComments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WOEscrowCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InEscrow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WOEscrowCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleEscrowCategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtInteger = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDecimal = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleStaff = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFileAs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsStaffMember = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVendor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Markup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWONoCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colDateAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BSWorksOrders = New System.Windows.Forms.BindingSource(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GalleryControlGallery1 = New DevExpress.XtraBars.Ribbon.Gallery.GalleryControlGallery()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageListStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.pnlTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTools.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowComplete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.popupPrintWOSummaryList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupPrintWOSummaryList.SuspendLayout()
        CType(Me.radSortWOSummary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupWOChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupWOChanges.SuspendLayout()
        CType(Me.GridWOTracking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWOTracking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupEmailWO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEmailWO.SuspendLayout()
        CType(Me.ckCopyToSelf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPlaintext.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOwnerAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOwnerAccount.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleEscrowCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInteger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleStaff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "Status"
        Me.GridColumn15.FieldName = "StatusCode"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowFocus = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        Me.GridColumn15.Width = 60
        '
        'colIsComplete
        '
        Me.colIsComplete.AppearanceCell.Options.UseTextOptions = True
        Me.colIsComplete.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIsComplete.AppearanceHeader.Options.UseTextOptions = True
        Me.colIsComplete.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIsComplete.Caption = "Status"
        Me.colIsComplete.ColumnEdit = Me.cmbStatus
        Me.colIsComplete.FieldName = "IsComplete"
        Me.colIsComplete.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colIsComplete.Name = "colIsComplete"
        Me.colIsComplete.OptionsColumn.AllowMove = False
        Me.colIsComplete.ToolTip = "Status"
        Me.colIsComplete.Visible = True
        Me.colIsComplete.VisibleIndex = 1
        Me.colIsComplete.Width = 70
        '
        'cmbStatus
        '
        Me.cmbStatus.AutoHeight = False
        Me.cmbStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.DropDownRows = 4
        Me.cmbStatus.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pending", Nothing, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("In Progress", False, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Complete", True, 0)})
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.SmallImages = Me.ImageListStatus
        '
        'ImageListStatus
        '
        Me.ImageListStatus.ImageStream = CType(resources.GetObject("ImageListStatus.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageListStatus.Images.SetKeyName(0, "Status-Done.png")
        Me.ImageListStatus.Images.SetKeyName(1, "Status-InProgress.png")
        Me.ImageListStatus.Images.SetKeyName(2, "Status-OverDue.png")
        '
        'colStaffMember
        '
        Me.colStaffMember.Caption = "StaffID"
        Me.colStaffMember.FieldName = "StaffMember"
        Me.colStaffMember.Name = "colStaffMember"
        Me.colStaffMember.OptionsColumn.ShowInCustomizationForm = False
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'DateFrom
        '
        Me.DateFrom.Caption = "Start Date"
        Me.DateFrom.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.DateFrom.FieldName = "DateFrom"
        Me.DateFrom.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.DateFrom.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.DateFrom.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.DateFrom.Visible = True
        Me.DateFrom.VisibleIndex = 4
        Me.DateFrom.Width = 91
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.pnlTools)
        Me.LayoutControl1.Controls.Add(Me.GridWorksOrders)
        Me.LayoutControl1.Location = New System.Drawing.Point(13, 13)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(950, 619)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'pnlTools
        '
        Me.pnlTools.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTools.Controls.Add(Me.GroupControl2)
        Me.pnlTools.Controls.Add(Me.GroupControl3)
        Me.pnlTools.Controls.Add(Me.grpOwnerAccount)
        Me.pnlTools.Controls.Add(Me.GroupControl1)
        Me.pnlTools.Location = New System.Drawing.Point(4, 505)
        Me.pnlTools.Name = "pnlTools"
        Me.pnlTools.Size = New System.Drawing.Size(942, 110)
        Me.pnlTools.TabIndex = 5
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.dteEnd)
        Me.GroupControl2.Controls.Add(Me.dteStart)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.btnRefresh)
        Me.GroupControl2.Controls.Add(Me.ckShowComplete)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(554, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(209, 110)
        Me.GroupControl2.TabIndex = 11
        Me.GroupControl2.Text = "Filter"
        '
        'dteEnd
        '
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(80, 49)
        Me.dteEnd.MenuManager = Me.BarManager1
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEnd.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteEnd.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteEnd.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteEnd.Size = New System.Drawing.Size(123, 20)
        Me.dteEnd.TabIndex = 5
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1556, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 795)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1556, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 795)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1556, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 795)
        '
        'dteStart
        '
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(80, 27)
        Me.dteStart.MenuManager = Me.BarManager1
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStart.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteStart.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteStart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteStart.Size = New System.Drawing.Size(123, 20)
        Me.dteStart.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 52)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "To date"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "From date"
        '
        'btnRefresh
        '
        Me.btnRefresh.Enabled = False
        Me.btnRefresh.Location = New System.Drawing.Point(152, 75)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(51, 26)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        '
        'ckShowComplete
        '
        Me.ckShowComplete.Location = New System.Drawing.Point(4, 80)
        Me.ckShowComplete.MenuManager = Me.BarManager1
        Me.ckShowComplete.Name = "ckShowComplete"
        Me.ckShowComplete.Properties.Caption = "Show Complete?"
        Me.ckShowComplete.Size = New System.Drawing.Size(110, 19)
        Me.ckShowComplete.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.btnPrintGrid)
        Me.GroupControl3.Controls.Add(Me.btnPrintMarkups)
        Me.GroupControl3.Controls.Add(Me.btnWOSummaryList)
        Me.GroupControl3.Controls.Add(Me.btnTrackChanges)
        Me.GroupControl3.Controls.Add(Me.btnPrintSelected)
        Me.GroupControl3.Controls.Add(Me.popupBtnEmailWO)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(266, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(288, 110)
        Me.GroupControl3.TabIndex = 10
        Me.GroupControl3.Text = "Print / Email / Reporting"
        '
        'btnPrintGrid
        '
        Me.btnPrintGrid.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintGrid.Location = New System.Drawing.Point(116, 68)
        Me.btnPrintGrid.Name = "btnPrintGrid"
        Me.btnPrintGrid.Size = New System.Drawing.Size(86, 33)
        Me.btnPrintGrid.TabIndex = 21
        Me.btnPrintGrid.Text = "Grid"
        '
        'btnPrintMarkups
        '
        Me.btnPrintMarkups.Appearance.Options.UseTextOptions = True
        Me.btnPrintMarkups.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPrintMarkups.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintMarkups.Location = New System.Drawing.Point(116, 25)
        Me.btnPrintMarkups.Name = "btnPrintMarkups"
        Me.btnPrintMarkups.Size = New System.Drawing.Size(87, 33)
        Me.btnPrintMarkups.TabIndex = 20
        Me.btnPrintMarkups.Text = "Cost Summary"
        '
        'btnWOSummaryList
        '
        Me.btnWOSummaryList.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnWOSummaryList.DropDownControl = Me.popupPrintWOSummaryList
        Me.btnWOSummaryList.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnWOSummaryList.Location = New System.Drawing.Point(13, 25)
        Me.btnWOSummaryList.MenuManager = Me.BarManager1
        Me.btnWOSummaryList.Name = "btnWOSummaryList"
        Me.btnWOSummaryList.Size = New System.Drawing.Size(98, 33)
        Me.btnWOSummaryList.TabIndex = 19
        Me.btnWOSummaryList.Text = "Summary"
        '
        'popupPrintWOSummaryList
        '
        Me.popupPrintWOSummaryList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupPrintWOSummaryList.Controls.Add(Me.radSortWOSummary)
        Me.popupPrintWOSummaryList.Controls.Add(Me.btnCancelViewWOSummary)
        Me.popupPrintWOSummaryList.Controls.Add(Me.btnViewWOSummaryList)
        Me.popupPrintWOSummaryList.Location = New System.Drawing.Point(623, 638)
        Me.popupPrintWOSummaryList.Manager = Me.BarManager1
        Me.popupPrintWOSummaryList.Name = "popupPrintWOSummaryList"
        Me.popupPrintWOSummaryList.Size = New System.Drawing.Size(214, 103)
        Me.popupPrintWOSummaryList.TabIndex = 44
        Me.popupPrintWOSummaryList.Visible = False
        '
        'radSortWOSummary
        '
        Me.radSortWOSummary.EditValue = 0
        Me.radSortWOSummary.Location = New System.Drawing.Point(12, 7)
        Me.radSortWOSummary.MenuManager = Me.BarManager1
        Me.radSortWOSummary.Name = "radSortWOSummary"
        Me.radSortWOSummary.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Sort by Start / Due Date"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Group by Property")})
        Me.radSortWOSummary.Size = New System.Drawing.Size(190, 51)
        Me.radSortWOSummary.TabIndex = 2
        '
        'btnCancelViewWOSummary
        '
        Me.btnCancelViewWOSummary.Image = My.Resources.Resources.navCancel16
        Me.btnCancelViewWOSummary.Location = New System.Drawing.Point(60, 66)
        Me.btnCancelViewWOSummary.Name = "btnCancelViewWOSummary"
        Me.btnCancelViewWOSummary.Size = New System.Drawing.Size(69, 26)
        Me.btnCancelViewWOSummary.TabIndex = 1
        Me.btnCancelViewWOSummary.Text = "Cancel"
        '
        'btnViewWOSummaryList
        '
        Me.btnViewWOSummaryList.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnViewWOSummaryList.Location = New System.Drawing.Point(133, 66)
        Me.btnViewWOSummaryList.Name = "btnViewWOSummaryList"
        Me.btnViewWOSummaryList.Size = New System.Drawing.Size(69, 26)
        Me.btnViewWOSummaryList.TabIndex = 0
        Me.btnViewWOSummaryList.Text = "View"
        '
        'btnTrackChanges
        '
        Me.btnTrackChanges.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTrackChanges.DropDownControl = Me.popupWOChanges
        Me.btnTrackChanges.Image = My.Resources.Resources.AccessControl
        Me.btnTrackChanges.Location = New System.Drawing.Point(209, 25)
        Me.btnTrackChanges.MenuManager = Me.BarManager1
        Me.btnTrackChanges.Name = "btnTrackChanges"
        Me.btnTrackChanges.Size = New System.Drawing.Size(73, 33)
        Me.btnTrackChanges.TabIndex = 18
        Me.btnTrackChanges.Text = "Track"
        '
        'popupWOChanges
        '
        Me.popupWOChanges.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupWOChanges.Controls.Add(Me.GridWOTracking)
        Me.popupWOChanges.Location = New System.Drawing.Point(988, 270)
        Me.popupWOChanges.Name = "popupWOChanges"
        Me.popupWOChanges.ShowCloseButton = True
        Me.popupWOChanges.ShowSizeGrip = True
        Me.popupWOChanges.Size = New System.Drawing.Size(539, 196)
        Me.popupWOChanges.TabIndex = 39
        Me.popupWOChanges.Visible = False
        '
        'GridWOTracking
        '
        Me.GridWOTracking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridWOTracking.Location = New System.Drawing.Point(0, 0)
        Me.GridWOTracking.MainView = Me.GridViewWOTracking
        Me.GridWOTracking.Name = "GridWOTracking"
        Me.GridWOTracking.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3, Me.RepositoryItemDateEdit3})
        Me.GridWOTracking.Size = New System.Drawing.Size(539, 196)
        Me.GridWOTracking.TabIndex = 2
        Me.GridWOTracking.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWOTracking})
        '
        'GridViewWOTracking
        '
        Me.GridViewWOTracking.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn17, Me.GridColumn21, Me.GridColumn22, Me.GridColumn34, Me.GridColumn18, Me.GridColumn16, Me.GridColumn19, Me.GridColumn23, Me.GridColumn20, Me.GridColumn24})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn15
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "I"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.GridColumn15
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "D"
        Me.GridViewWOTracking.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridViewWOTracking.GridControl = Me.GridWOTracking
        Me.GridViewWOTracking.Name = "GridViewWOTracking"
        Me.GridViewWOTracking.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewWOTracking.OptionsBehavior.Editable = False
        Me.GridViewWOTracking.OptionsView.ColumnAutoWidth = False
        Me.GridViewWOTracking.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewWOTracking.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewWOTracking.OptionsView.ShowAutoFilterRow = True
        Me.GridViewWOTracking.OptionsView.ShowGroupPanel = False
        Me.GridViewWOTracking.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn13, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Date"
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn13.FieldName = "StatusDate"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 1
        Me.GridColumn13.Width = 120
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "User"
        Me.GridColumn14.FieldName = "StaffName"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 2
        Me.GridColumn14.Width = 94
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Property"
        Me.GridColumn17.FieldName = "MCPropertyName"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        Me.GridColumn17.Width = 113
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Start Date"
        Me.GridColumn21.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GridColumn21.FieldName = "DateFrom"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        Me.GridColumn21.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 5
        Me.GridColumn21.Width = 113
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "End Date"
        Me.GridColumn22.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GridColumn22.FieldName = "DateTo"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowFocus = False
        Me.GridColumn22.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 7
        Me.GridColumn22.Width = 113
        '
        'GridColumn34
        '
        Me.GridColumn34.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn34.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn34.Caption = "Description"
        Me.GridColumn34.FieldName = "Description"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowFocus = False
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 6
        Me.GridColumn34.Width = 200
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Time Taken"
        Me.GridColumn18.FieldName = "WOTimeTaken"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 8
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.Caption = "Mileage"
        Me.GridColumn16.FieldName = "WOMileage"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 9
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn19.Caption = "Charge"
        Me.GridColumn19.DisplayFormat.FormatString = "#.00"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "WOEscrowCharge"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowFocus = False
        Me.GridColumn19.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn19.OptionsFilter.AllowFilter = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 4
        Me.GridColumn19.Width = 81
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn23.Caption = "Visible to Owner"
        Me.GridColumn23.FieldName = "WOVisibleToOwner"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 10
        Me.GridColumn23.Width = 100
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Assigned to"
        Me.GridColumn20.FieldName = "AssignedTo"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 11
        Me.GridColumn20.Width = 95
        '
        'GridColumn24
        '
        Me.GridColumn24.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn24.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn24.Caption = "Complete"
        Me.GridColumn24.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn24.FieldName = "Complete"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowFocus = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 12
        Me.GridColumn24.Width = 76
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintSelected.Location = New System.Drawing.Point(12, 68)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(99, 33)
        Me.btnPrintSelected.TabIndex = 5
        Me.btnPrintSelected.Text = "Work Order"
        '
        'popupBtnEmailWO
        '
        Me.popupBtnEmailWO.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.popupBtnEmailWO.DropDownControl = Me.popupEmailWO
        Me.popupBtnEmailWO.Image = My.Resources.Resources.navEmail20
        Me.popupBtnEmailWO.Location = New System.Drawing.Point(209, 68)
        Me.popupBtnEmailWO.MenuManager = Me.BarManager1
        Me.popupBtnEmailWO.Name = "popupBtnEmailWO"
        Me.popupBtnEmailWO.Size = New System.Drawing.Size(73, 33)
        Me.popupBtnEmailWO.TabIndex = 7
        Me.popupBtnEmailWO.Text = "Email"
        '
        'popupEmailWO
        '
        Me.popupEmailWO.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEmailWO.Controls.Add(Me.LabelControl1)
        Me.popupEmailWO.Controls.Add(Me.ckCopyToSelf)
        Me.popupEmailWO.Controls.Add(Me.radPlaintext)
        Me.popupEmailWO.Controls.Add(Me.btnEmailWO)
        Me.popupEmailWO.Location = New System.Drawing.Point(276, 638)
        Me.popupEmailWO.Manager = Me.BarManager1
        Me.popupEmailWO.Name = "popupEmailWO"
        Me.popupEmailWO.Size = New System.Drawing.Size(280, 154)
        Me.popupEmailWO.TabIndex = 5
        Me.popupEmailWO.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(6, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(272, 51)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "This will email the selected Work Order to the person assigned to this task. Make" & _
            " sure you have entered a valid email for the contact in the Contacts form"
        '
        'ckCopyToSelf
        '
        Me.ckCopyToSelf.Location = New System.Drawing.Point(19, 64)
        Me.ckCopyToSelf.MenuManager = Me.BarManager1
        Me.ckCopyToSelf.Name = "ckCopyToSelf"
        Me.ckCopyToSelf.Properties.Caption = "Send copy to self?"
        Me.ckCopyToSelf.Size = New System.Drawing.Size(147, 19)
        Me.ckCopyToSelf.TabIndex = 10
        '
        'radPlaintext
        '
        Me.radPlaintext.EditValue = True
        Me.radPlaintext.Location = New System.Drawing.Point(20, 88)
        Me.radPlaintext.MenuManager = Me.BarManager1
        Me.radPlaintext.Name = "radPlaintext"
        Me.radPlaintext.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Send as plain text"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Send as HTML")})
        Me.radPlaintext.Size = New System.Drawing.Size(146, 49)
        Me.radPlaintext.TabIndex = 9
        '
        'btnEmailWO
        '
        Me.btnEmailWO.Location = New System.Drawing.Point(193, 113)
        Me.btnEmailWO.Name = "btnEmailWO"
        Me.btnEmailWO.Size = New System.Drawing.Size(74, 24)
        Me.btnEmailWO.TabIndex = 6
        Me.btnEmailWO.Text = "Send Email"
        '
        'grpOwnerAccount
        '
        Me.grpOwnerAccount.Controls.Add(Me.btnWorksOrderToEscrow)
        Me.grpOwnerAccount.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpOwnerAccount.Location = New System.Drawing.Point(100, 0)
        Me.grpOwnerAccount.Name = "grpOwnerAccount"
        Me.grpOwnerAccount.Size = New System.Drawing.Size(166, 110)
        Me.grpOwnerAccount.TabIndex = 9
        Me.grpOwnerAccount.Text = "Owner Account"
        '
        'btnWorksOrderToEscrow
        '
        Me.btnWorksOrderToEscrow.Image = My.Resources.Resources.navWorksOrderToEscrow20
        Me.btnWorksOrderToEscrow.Location = New System.Drawing.Point(5, 25)
        Me.btnWorksOrderToEscrow.Name = "btnWorksOrderToEscrow"
        Me.btnWorksOrderToEscrow.Size = New System.Drawing.Size(156, 33)
        Me.btnWorksOrderToEscrow.TabIndex = 3
        Me.btnWorksOrderToEscrow.Text = "Send to Owner Account"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnAddWorksOrder)
        Me.GroupControl1.Controls.Add(Me.btnDeleteWorksOrder)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(100, 110)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "Add / Delete"
        '
        'btnAddWorksOrder
        '
        Me.btnAddWorksOrder.Image = My.Resources.Resources.navWorksOrderAdd20
        Me.btnAddWorksOrder.Location = New System.Drawing.Point(6, 25)
        Me.btnAddWorksOrder.Name = "btnAddWorksOrder"
        Me.btnAddWorksOrder.Size = New System.Drawing.Size(85, 33)
        Me.btnAddWorksOrder.TabIndex = 0
        Me.btnAddWorksOrder.Text = "Add New"
        '
        'btnDeleteWorksOrder
        '
        Me.btnDeleteWorksOrder.Image = My.Resources.Resources.navWorksOrderDelete20
        Me.btnDeleteWorksOrder.Location = New System.Drawing.Point(5, 68)
        Me.btnDeleteWorksOrder.Name = "btnDeleteWorksOrder"
        Me.btnDeleteWorksOrder.Size = New System.Drawing.Size(86, 33)
        Me.btnDeleteWorksOrder.TabIndex = 1
        Me.btnDeleteWorksOrder.Text = "Delete"
        '
        'GridWorksOrders
        '
        Me.GridWorksOrders.Location = New System.Drawing.Point(4, 4)
        Me.GridWorksOrders.MainView = Me.GridViewWorksOrders
        Me.GridWorksOrders.Name = "GridWorksOrders"
        Me.GridWorksOrders.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemMemoExEdit1, Me.txtInteger, Me.txtDecimal, Me.gleStaff, Me.gleEscrowCategory, Me.cmbStatus, Me.RepositoryItemCheckEdit2})
        Me.GridWorksOrders.Size = New System.Drawing.Size(942, 497)
        Me.GridWorksOrders.TabIndex = 4
        Me.GridWorksOrders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWorksOrders})
        '
        'GridViewWorksOrders
        '
        Me.GridViewWorksOrders.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewWorksOrders.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewWorksOrders.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewWorksOrders.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewWorksOrders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIsComplete, Me.MCPropertyName, Me.GridColumn10, Me.DateFrom, Me.DateTo, Me.colSubject, Me.Comments, Me.MCComments, Me.WOEscrowCharge, Me.InEscrow, Me.WOEscrowCategory, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.Markup, Me.GridColumn8, Me.GridColumn9, Me.colWONoCharge, Me.colDateAdded})
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.colIsComplete
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = 1
        Me.GridViewWorksOrders.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3})
        Me.GridViewWorksOrders.GridControl = Me.GridWorksOrders
        Me.GridViewWorksOrders.GroupCount = 1
        Me.GridViewWorksOrders.Name = "GridViewWorksOrders"
        Me.GridViewWorksOrders.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewWorksOrders.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewWorksOrders.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewWorksOrders.OptionsMenu.EnableColumnMenu = False
        Me.GridViewWorksOrders.OptionsView.ColumnAutoWidth = False
        Me.GridViewWorksOrders.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewWorksOrders.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewWorksOrders.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridViewWorksOrders.OptionsView.ShowAutoFilterRow = True
        Me.GridViewWorksOrders.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.MCPropertyName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.DateFrom, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'MCPropertyName
        '
        Me.MCPropertyName.Caption = "Property"
        Me.MCPropertyName.FieldName = "MCPropertyName"
        Me.MCPropertyName.Name = "MCPropertyName"
        Me.MCPropertyName.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.MCPropertyName.OptionsColumn.ReadOnly = True
        Me.MCPropertyName.OptionsFilter.AllowFilterModeChanging = DevExpress.Utils.DefaultBoolean.[True]
        Me.MCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.MCPropertyName.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "ID"
        Me.GridColumn10.FieldName = "ID"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.FixedWidth = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 60
        '
        'DateTo
        '
        Me.DateTo.Caption = "End Date"
        Me.DateTo.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.DateTo.FieldName = "DateTo"
        Me.DateTo.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.DateTo.Name = "DateTo"
        Me.DateTo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateTo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.DateTo.Visible = True
        Me.DateTo.VisibleIndex = 5
        Me.DateTo.Width = 92
        '
        'colSubject
        '
        Me.colSubject.Caption = "Subject"
        Me.colSubject.FieldName = "Subject"
        Me.colSubject.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colSubject.Name = "colSubject"
        Me.colSubject.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colSubject.Visible = True
        Me.colSubject.VisibleIndex = 0
        Me.colSubject.Width = 132
        '
        'Comments
        '
        Me.Comments.AppearanceHeader.Options.UseTextOptions = True
        Me.Comments.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Comments.Caption = "Owner Comments"
        Me.Comments.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.Comments.FieldName = "Comments"
        Me.Comments.Name = "Comments"
        Me.Comments.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Comments.Visible = True
        Me.Comments.VisibleIndex = 6
        Me.Comments.Width = 103
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'MCComments
        '
        Me.MCComments.AppearanceHeader.Options.UseTextOptions = True
        Me.MCComments.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MCComments.Caption = "MC Comments"
        Me.MCComments.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.MCComments.FieldName = "MCComments"
        Me.MCComments.Name = "MCComments"
        Me.MCComments.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.MCComments.OptionsColumn.ShowInCustomizationForm = False
        Me.MCComments.Visible = True
        Me.MCComments.VisibleIndex = 7
        Me.MCComments.Width = 97
        '
        'WOEscrowCharge
        '
        Me.WOEscrowCharge.AppearanceHeader.Options.UseTextOptions = True
        Me.WOEscrowCharge.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.WOEscrowCharge.Caption = "Owner Charge"
        Me.WOEscrowCharge.DisplayFormat.FormatString = "#.00"
        Me.WOEscrowCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.WOEscrowCharge.FieldName = "WOEscrowCharge"
        Me.WOEscrowCharge.Name = "WOEscrowCharge"
        Me.WOEscrowCharge.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.WOEscrowCharge.OptionsColumn.ShowInCustomizationForm = False
        Me.WOEscrowCharge.Visible = True
        Me.WOEscrowCharge.VisibleIndex = 8
        Me.WOEscrowCharge.Width = 100
        '
        'InEscrow
        '
        Me.InEscrow.AppearanceHeader.Options.UseTextOptions = True
        Me.InEscrow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.InEscrow.Caption = "In Owner Account?"
        Me.InEscrow.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.InEscrow.FieldName = "InEscrow"
        Me.InEscrow.Name = "InEscrow"
        Me.InEscrow.OptionsColumn.AllowEdit = False
        Me.InEscrow.OptionsColumn.ReadOnly = True
        Me.InEscrow.Visible = True
        Me.InEscrow.VisibleIndex = 9
        Me.InEscrow.Width = 109
        '
        'WOEscrowCategory
        '
        Me.WOEscrowCategory.Caption = "OA Category"
        Me.WOEscrowCategory.ColumnEdit = Me.gleEscrowCategory
        Me.WOEscrowCategory.FieldName = "WOEscrowCategory"
        Me.WOEscrowCategory.Name = "WOEscrowCategory"
        Me.WOEscrowCategory.ToolTip = "This is the Owner Account category that will be assigned to this works order whe" & _
            "n moved in to the Owner Account"
        Me.WOEscrowCategory.Visible = True
        Me.WOEscrowCategory.VisibleIndex = 10
        Me.WOEscrowCategory.Width = 102
        '
        'gleEscrowCategory
        '
        Me.gleEscrowCategory.AutoHeight = False
        Me.gleEscrowCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleEscrowCategory.DisplayMember = "Category"
        Me.gleEscrowCategory.Name = "gleEscrowCategory"
        Me.gleEscrowCategory.ValueMember = "ID"
        Me.gleEscrowCategory.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Category"
        Me.GridColumn7.FieldName = "Category"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Mileage"
        Me.GridColumn1.ColumnEdit = Me.txtInteger
        Me.GridColumn1.FieldName = "WOMileage"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 11
        '
        'txtInteger
        '
        Me.txtInteger.AutoHeight = False
        Me.txtInteger.EditFormat.FormatString = "n"
        Me.txtInteger.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtInteger.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInteger.Name = "txtInteger"
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "Time Taken"
        Me.GridColumn2.ColumnEdit = Me.txtDecimal
        Me.GridColumn2.FieldName = "WOTimeTaken"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 12
        Me.GridColumn2.Width = 79
        '
        'txtDecimal
        '
        Me.txtDecimal.AutoHeight = False
        Me.txtDecimal.EditFormat.FormatString = "n1"
        Me.txtDecimal.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDecimal.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDecimal.Name = "txtDecimal"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Allocated to"
        Me.GridColumn3.ColumnEdit = Me.gleStaff
        Me.GridColumn3.FieldName = "CleanerContactID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 13
        Me.GridColumn3.Width = 87
        '
        'gleStaff
        '
        Me.gleStaff.AutoHeight = False
        Me.gleStaff.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleStaff.DisplayMember = "FileAs"
        Me.gleStaff.Name = "gleStaff"
        Me.gleStaff.ValidateOnEnterKey = True
        Me.gleStaff.ValueMember = "ID"
        Me.gleStaff.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFileAs, Me.colStaffMember, Me.colIsStaffMember, Me.colVendor})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition4.Appearance.Options.UseFont = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.colStaffMember
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = -1
        Me.RepositoryItemGridLookUpEdit1View.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition4})
        Me.RepositoryItemGridLookUpEdit1View.GroupFormat = "{1} {2}"
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsBehavior.AutoExpandAllGroups = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsCustomization.AllowGroup = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colStaffMember, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colFileAs
        '
        Me.colFileAs.Caption = "Contact"
        Me.colFileAs.FieldName = "FileAs"
        Me.colFileAs.Name = "colFileAs"
        Me.colFileAs.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colFileAs.Visible = True
        Me.colFileAs.VisibleIndex = 0
        '
        'colIsStaffMember
        '
        Me.colIsStaffMember.Caption = "Staff Member"
        Me.colIsStaffMember.FieldName = "IsStaffMember"
        Me.colIsStaffMember.Name = "colIsStaffMember"
        Me.colIsStaffMember.Visible = True
        Me.colIsStaffMember.VisibleIndex = 1
        '
        'colVendor
        '
        Me.colVendor.Caption = "Vendor"
        Me.colVendor.FieldName = "AllowPayments"
        Me.colVendor.Name = "colVendor"
        Me.colVendor.Visible = True
        Me.colVendor.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Visible to Owner?"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn4.FieldName = "WOVisibleToOwner"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 14
        Me.GridColumn4.Width = 100
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "ID"
        Me.GridColumn5.FieldName = "ID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 15
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "MC Cost Price"
        Me.GridColumn6.ColumnEdit = Me.txtDecimal
        Me.GridColumn6.FieldName = "WOCostPrice"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 16
        Me.GridColumn6.Width = 100
        '
        'Markup
        '
        Me.Markup.Caption = "MC Markup"
        Me.Markup.FieldName = "Markup"
        Me.Markup.Name = "Markup"
        Me.Markup.OptionsColumn.AllowEdit = False
        Me.Markup.UnboundExpression = "ABS([WOEscrowCharge]) - ABS([WOCostPrice])"
        Me.Markup.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.Markup.Visible = True
        Me.Markup.VisibleIndex = 17
        Me.Markup.Width = 100
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Sales Tax Amount"
        Me.GridColumn8.ColumnEdit = Me.txtDecimal
        Me.GridColumn8.FieldName = "WOSalesTaxAmount"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 18
        Me.GridColumn8.Width = 100
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Sales Tax Date"
        Me.GridColumn9.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn9.FieldName = "WOSalesTaxDate"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 19
        Me.GridColumn9.Width = 100
        '
        'colWONoCharge
        '
        Me.colWONoCharge.Caption = "No Charge?"
        Me.colWONoCharge.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colWONoCharge.FieldName = "WONoCharge"
        Me.colWONoCharge.Name = "colWONoCharge"
        Me.colWONoCharge.Visible = True
        Me.colWONoCharge.VisibleIndex = 20
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'colDateAdded
        '
        Me.colDateAdded.Caption = "Date Added"
        Me.colDateAdded.FieldName = "DateAdded"
        Me.colDateAdded.Name = "colDateAdded"
        Me.colDateAdded.OptionsColumn.AllowEdit = False
        Me.colDateAdded.OptionsColumn.AllowFocus = False
        Me.colDateAdded.Visible = True
        Me.colDateAdded.VisibleIndex = 3
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(950, 619)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridWorksOrders
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(946, 501)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.pnlTools
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 501)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 114)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 114)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(946, 114)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'PanelWorksOrders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupPrintWOSummaryList)
        Me.Controls.Add(Me.popupWOChanges)
        Me.Controls.Add(Me.popupEmailWO)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelWorksOrders"
        Me.Size = New System.Drawing.Size(1556, 795)
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageListStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.pnlTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTools.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowComplete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.popupPrintWOSummaryList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupPrintWOSummaryList.ResumeLayout(False)
        CType(Me.radSortWOSummary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupWOChanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupWOChanges.ResumeLayout(False)
        CType(Me.GridWOTracking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWOTracking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupEmailWO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEmailWO.ResumeLayout(False)
        CType(Me.ckCopyToSelf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPlaintext.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOwnerAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOwnerAccount.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleEscrowCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInteger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleStaff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
