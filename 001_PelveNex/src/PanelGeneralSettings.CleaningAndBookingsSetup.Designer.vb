Partial Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelGeneralSettings))
        Dim StyleFormatCondition9 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        '
        'gleDefaultCleaner
        '
        Me.gleDefaultCleaner.Properties.ValueMember = "ID"
        Me.gleDefaultCleaner.Properties.View = Me.GridLookUpEdit1View
        Me.gleDefaultCleaner.Size = New System.Drawing.Size(180, 20)
        Me.gleDefaultCleaner.TabIndex = 6
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn28})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn28, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Cleaner"
        Me.GridColumn28.FieldName = "FileAs"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 0
        '
        'LabelControl21
        '
        Me.LabelControl21.AllowHtmlString = True
        Me.LabelControl21.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl21.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl21.Location = New System.Drawing.Point(548, 20)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(225, 50)
        Me.LabelControl21.TabIndex = 5
        Me.LabelControl21.Text = "Global Default Cleaner<br>Note, you can override this on a per-property basis in t" & _
    "he ""Quick Property Setup"" tab."
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.grpHourlyRate)
        Me.PanelControl6.Controls.Add(Me.grpPropertySize)
        Me.PanelControl6.Location = New System.Drawing.Point(178, 20)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(353, 454)
        Me.PanelControl6.TabIndex = 4
        '
        'grpHourlyRate
        '
        Me.grpHourlyRate.Controls.Add(Me.txtCleaningChargeHourlyRate)
        Me.grpHourlyRate.Controls.Add(Me.LabelControl20)
        Me.grpHourlyRate.Location = New System.Drawing.Point(3, 0)
        Me.grpHourlyRate.Name = "grpHourlyRate"
        Me.grpHourlyRate.Size = New System.Drawing.Size(346, 80)
        Me.grpHourlyRate.TabIndex = 3
        Me.grpHourlyRate.Text = "Hourly Rate"
        '
        'txtCleaningChargeHourlyRate
        '
        Me.txtCleaningChargeHourlyRate.Location = New System.Drawing.Point(161, 34)
        Me.txtCleaningChargeHourlyRate.Name = "txtCleaningChargeHourlyRate"
        Me.txtCleaningChargeHourlyRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCleaningChargeHourlyRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCleaningChargeHourlyRate.Properties.Mask.EditMask = "f2"
        Me.txtCleaningChargeHourlyRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCleaningChargeHourlyRate.Size = New System.Drawing.Size(114, 20)
        Me.txtCleaningChargeHourlyRate.TabIndex = 1
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(59, 37)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl20.TabIndex = 0
        Me.LabelControl20.Text = "Charge per hour"
        '
        'grpPropertySize
        '
        Me.grpPropertySize.Controls.Add(Me.gridCleaningCosts)
        Me.grpPropertySize.Controls.Add(Me.PanelControl1)
        Me.grpPropertySize.Controls.Add(Me.LabelControl1)
        Me.grpPropertySize.Location = New System.Drawing.Point(3, 86)
        Me.grpPropertySize.Name = "grpPropertySize"
        Me.grpPropertySize.Size = New System.Drawing.Size(346, 352)
        Me.grpPropertySize.TabIndex = 2
        Me.grpPropertySize.Text = "Default cleaning charge per property size"
        '
        'gridCleaningCosts
        '
        Me.gridCleaningCosts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridCleaningCosts.Location = New System.Drawing.Point(2, 75)
        Me.gridCleaningCosts.MainView = Me.GridViewCleaningCosts
        Me.gridCleaningCosts.Name = "gridCleaningCosts"
        Me.gridCleaningCosts.Size = New System.Drawing.Size(342, 250)
        Me.gridCleaningCosts.TabIndex = 4
        Me.gridCleaningCosts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCleaningCosts})
        '
        'GridViewCleaningCosts
        '
        Me.GridViewCleaningCosts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Bedrooms, Me.CleaningFee})
        Me.GridViewCleaningCosts.GridControl = Me.gridCleaningCosts
        Me.GridViewCleaningCosts.Name = "GridViewCleaningCosts"
        Me.GridViewCleaningCosts.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewCleaningCosts.OptionsCustomization.AllowFilter = False
        Me.GridViewCleaningCosts.OptionsCustomization.AllowGroup = False
        Me.GridViewCleaningCosts.OptionsMenu.EnableColumnMenu = False
        Me.GridViewCleaningCosts.OptionsNavigation.AutoFocusNewRow = True
        Me.GridViewCleaningCosts.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCleaningCosts.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCleaningCosts.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewCleaningCosts.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewCleaningCosts.OptionsView.ShowGroupPanel = False
        Me.GridViewCleaningCosts.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Bedrooms, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Bedrooms
        '
        Me.Bedrooms.AppearanceCell.Options.UseTextOptions = True
        Me.Bedrooms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Bedrooms.AppearanceHeader.Options.UseTextOptions = True
        Me.Bedrooms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Bedrooms.Caption = "Bedrooms"
        Me.Bedrooms.FieldName = "Bedrooms"
        Me.Bedrooms.Name = "Bedrooms"
        Me.Bedrooms.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Bedrooms.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.Bedrooms.Visible = True
        Me.Bedrooms.VisibleIndex = 0
        '
        'CleaningFee
        '
        Me.CleaningFee.AppearanceCell.Options.UseTextOptions = True
        Me.CleaningFee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CleaningFee.AppearanceHeader.Options.UseTextOptions = True
        Me.CleaningFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CleaningFee.Caption = "Cleaning Charge"
        Me.CleaningFee.FieldName = "CleaningFee"
        Me.CleaningFee.Name = "CleaningFee"
        Me.CleaningFee.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.CleaningFee.Visible = True
        Me.CleaningFee.VisibleIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnDeleteCleanFee)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 325)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(342, 25)
        Me.PanelControl1.TabIndex = 5
        '
        'btnDeleteCleanFee
        '
        Me.btnDeleteCleanFee.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteCleanFee.Image = My.Resources.Resources.navCCDeclined20
        Me.btnDeleteCleanFee.Location = New System.Drawing.Point(0, 0)
        Me.btnDeleteCleanFee.Name = "btnDeleteCleanFee"
        Me.btnDeleteCleanFee.Size = New System.Drawing.Size(75, 25)
        Me.btnDeleteCleanFee.TabIndex = 9
        Me.btnDeleteCleanFee.Text = "Delete"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(2, 21)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelControl1.Size = New System.Drawing.Size(342, 54)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "Enter default charges for cleans for each property size. These are defined by numb" & _
    "er of bedrooms. You can override the defaults below for specific properties withi" & _
    "n the Property Details screen"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(22, 20)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl19.TabIndex = 1
        Me.LabelControl19.Text = "Cleaning Charges"
        '
        'radCleaningChargeHourly
        '
        Me.radCleaningChargeHourly.Location = New System.Drawing.Point(22, 39)
        Me.radCleaningChargeHourly.Name = "radCleaningChargeHourly"
        Me.radCleaningChargeHourly.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Number of Bedrooms"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Hourly Rate")})
        Me.radCleaningChargeHourly.Size = New System.Drawing.Size(150, 49)
        Me.radCleaningChargeHourly.TabIndex = 0
        '
        'tabBookingRequirements
        '
        Me.tabBookingRequirements.Controls.Add(Me.LayoutControl3)
        Me.tabBookingRequirements.Image = My.Resources.Resources.navAddBooking16
        Me.tabBookingRequirements.Name = "tabBookingRequirements"
        Me.tabBookingRequirements.Size = New System.Drawing.Size(896, 556)
        Me.tabBookingRequirements.Text = "Bookings"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.GroupControl3)
        Me.LayoutControl3.Controls.Add(Me.LabelControl5)
        Me.LayoutControl3.Controls.Add(Me.btnDeleteBookingRequirement)
        Me.LayoutControl3.Controls.Add(Me.gridBookingRequirements)
        Me.LayoutControl3.Controls.Add(Me.LabelControl3)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(896, 556)
        Me.LayoutControl3.TabIndex = 2
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.ckAllowOwnersToSeeOwnerBookingAmount)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Controls.Add(Me.cmbDefaultCheckoutTime)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.cmbDefaultCheckinTime)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.txtMCCommissionPercent)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Location = New System.Drawing.Point(312, 12)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(572, 532)
        Me.GroupControl3.TabIndex = 6
        Me.GroupControl3.Text = "General Booking Settings"
        '
        'ckAllowOwnersToSeeOwnerBookingAmount
        '
        Me.ckAllowOwnersToSeeOwnerBookingAmount.Location = New System.Drawing.Point(14, 221)
        Me.ckAllowOwnersToSeeOwnerBookingAmount.Name = "ckAllowOwnersToSeeOwnerBookingAmount"
        Me.ckAllowOwnersToSeeOwnerBookingAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.ckAllowOwnersToSeeOwnerBookingAmount.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ckAllowOwnersToSeeOwnerBookingAmount.Properties.AutoHeight = False
        Me.ckAllowOwnersToSeeOwnerBookingAmount.Properties.Caption = resources.GetString("ckAllowOwnersToSeeOwnerBookingAmount.Properties.Caption")
        Me.ckAllowOwnersToSeeOwnerBookingAmount.Size = New System.Drawing.Size(345, 65)
        Me.ckAllowOwnersToSeeOwnerBookingAmount.TabIndex = 7
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(20, 184)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl15.TabIndex = 6
        Me.LabelControl15.Text = "Default check-out time"
        '
        'cmbDefaultCheckoutTime
        '
        Me.cmbDefaultCheckoutTime.Location = New System.Drawing.Point(190, 181)
        Me.cmbDefaultCheckoutTime.Name = "cmbDefaultCheckoutTime"
        Me.cmbDefaultCheckoutTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDefaultCheckoutTime.Properties.Items.AddRange(New Object() {"0:00 (midnight)", "1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00 (midday)", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cmbDefaultCheckoutTime.Properties.MaxLength = 15
        Me.cmbDefaultCheckoutTime.Size = New System.Drawing.Size(73, 20)
        Me.cmbDefaultCheckoutTime.TabIndex = 3
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(20, 158)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl14.TabIndex = 4
        Me.LabelControl14.Text = "Default check-in time"
        '
        'cmbDefaultCheckinTime
        '
        Me.cmbDefaultCheckinTime.Location = New System.Drawing.Point(190, 155)
        Me.cmbDefaultCheckinTime.Name = "cmbDefaultCheckinTime"
        Me.cmbDefaultCheckinTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDefaultCheckinTime.Properties.Items.AddRange(New Object() {"0:00 (midnight)", "1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00 (midday)", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cmbDefaultCheckinTime.Properties.MaxLength = 15
        Me.cmbDefaultCheckinTime.Size = New System.Drawing.Size(73, 20)
        Me.cmbDefaultCheckinTime.TabIndex = 2
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(255, 52)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl12.TabIndex = 2
        Me.LabelControl12.Text = "%"
        '
        'txtMCCommissionPercent
        '
        Me.txtMCCommissionPercent.Location = New System.Drawing.Point(190, 49)
        Me.txtMCCommissionPercent.Name = "txtMCCommissionPercent"
        Me.txtMCCommissionPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMCCommissionPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMCCommissionPercent.Properties.Mask.EditMask = "n2"
        Me.txtMCCommissionPercent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMCCommissionPercent.Size = New System.Drawing.Size(59, 20)
        Me.txtMCCommissionPercent.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(16, 34)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(152, 71)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Commission you charge on Management Company bookings. This is a percentage of the" & _
    " base rental amount before tax"
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(12, 68)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(296, 65)
        Me.LabelControl5.StyleController = Me.LayoutControl3
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = resources.GetString("LabelControl5.Text")
        '
        'btnDeleteBookingRequirement
        '
        Me.btnDeleteBookingRequirement.Image = My.Resources.Resources.navCCDeclined20
        Me.btnDeleteBookingRequirement.Location = New System.Drawing.Point(12, 518)
        Me.btnDeleteBookingRequirement.Name = "btnDeleteBookingRequirement"
        Me.btnDeleteBookingRequirement.Size = New System.Drawing.Size(92, 26)
        Me.btnDeleteBookingRequirement.StyleController = Me.LayoutControl3
        Me.btnDeleteBookingRequirement.TabIndex = 4
        Me.btnDeleteBookingRequirement.Text = "Delete"
        '
        'gridBookingRequirements
        '
        Me.gridBookingRequirements.Location = New System.Drawing.Point(12, 137)
        Me.gridBookingRequirements.MainView = Me.GridViewBookingRequirements
        Me.gridBookingRequirements.Name = "gridBookingRequirements"
        Me.gridBookingRequirements.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtCode, Me.RepositoryItemTextEdit2})
        Me.gridBookingRequirements.Size = New System.Drawing.Size(296, 377)
        Me.gridBookingRequirements.TabIndex = 0
        Me.gridBookingRequirements.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookingRequirements})
        '
        'GridViewBookingRequirements
        '
        Me.GridViewBookingRequirements.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItem, Me.Code})
        Me.GridViewBookingRequirements.GridControl = Me.gridBookingRequirements
        Me.GridViewBookingRequirements.Name = "GridViewBookingRequirements"
        Me.GridViewBookingRequirements.NewItemRowText = "Click here to add new item"
        Me.GridViewBookingRequirements.OptionsCustomization.AllowFilter = False
        Me.GridViewBookingRequirements.OptionsNavigation.AutoFocusNewRow = True
        Me.GridViewBookingRequirements.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookingRequirements.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookingRequirements.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewBookingRequirements.OptionsView.ShowGroupPanel = False
        Me.GridViewBookingRequirements.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colItem
        '
        Me.colItem.Caption = "Item"
        Me.colItem.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.colItem.FieldName = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.Visible = True
        Me.colItem.VisibleIndex = 0
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.MaxLength = 50
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        Me.RepositoryItemTextEdit2.NullValuePrompt = "Enter Item"
        '
        'Code
        '
        Me.Code.Caption = "Code"
        Me.Code.ColumnEdit = Me.txtCode
        Me.Code.FieldName = "Code"
        Me.Code.Name = "Code"
        Me.Code.Visible = True
        Me.Code.VisibleIndex = 1
        '
        'txtCode
        '
        Me.txtCode.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtCode.AutoHeight = False
        Me.txtCode.MaxLength = 1
        Me.txtCode.Name = "txtCode"
        Me.txtCode.NullValuePrompt = "Enter Code"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(296, 52)
        Me.LabelControl3.StyleController = Me.LayoutControl3
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Enter list of booking requirements that your owners can assign to their bookings." & _
    " Each item should have a unique single digit code which will be displayed against" & _
    " the booking on the schedule"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Root"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem4, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.LayoutControlItem8})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(896, 556)
        Me.LayoutControlGroup3.Text = "Root"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.LabelControl3
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(300, 56)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnDeleteBookingRequirement
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 506)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(96, 30)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(96, 506)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(204, 30)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.LabelControl5
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(300, 69)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.gridBookingRequirements
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(300, 381)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.GroupControl3
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(576, 536)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'tabBookingCategories
        '
        Me.tabBookingCategories.Controls.Add(Me.pnlBookingCategoryColors)
        Me.tabBookingCategories.Image = My.Resources.Resources.navValidateRateBand
        Me.tabBookingCategories.Name = "tabBookingCategories"
        Me.tabBookingCategories.Size = New System.Drawing.Size(896, 556)
        Me.tabBookingCategories.Text = "Booking Categories"
        '
        'pnlBookingCategoryColors
        '
        Me.pnlBookingCategoryColors.Controls.Add(Me.gridBookingCategories)
        Me.pnlBookingCategoryColors.Controls.Add(Me.PanelControl2)
        Me.pnlBookingCategoryColors.Controls.Add(Me.PanelControl3)
        Me.pnlBookingCategoryColors.Location = New System.Drawing.Point(43, 28)
        Me.pnlBookingCategoryColors.Name = "pnlBookingCategoryColors"
        Me.pnlBookingCategoryColors.Size = New System.Drawing.Size(746, 502)
        Me.pnlBookingCategoryColors.TabIndex = 20
        '
        'gridBookingCategories
        '
        Me.gridBookingCategories.DataSource = Me.BSBookingCategories
        Me.gridBookingCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridBookingCategories.Location = New System.Drawing.Point(2, 2)
        Me.gridBookingCategories.MainView = Me.GridViewBookingCategories
        Me.gridBookingCategories.Name = "gridBookingCategories"
        Me.gridBookingCategories.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtCode7, Me.txtDescription, Me.ColorSelect, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit4})
        Me.gridBookingCategories.Size = New System.Drawing.Size(742, 325)
        Me.gridBookingCategories.TabIndex = 6
        Me.gridBookingCategories.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookingCategories})
        '
        'GridViewBookingCategories
        '
        Me.GridViewBookingCategories.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCode, Me.colDescription, Me.colColor, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn13, Me.GridColumn31, Me.colAllowMoveOnBookingScheduler})
        StyleFormatCondition9.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition9.Appearance.Options.UseForeColor = True
        StyleFormatCondition9.ApplyToRow = True
        StyleFormatCondition9.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition9.Expression = "[MCUserID] == 0"
        Me.GridViewBookingCategories.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition9})
        Me.GridViewBookingCategories.GridControl = Me.gridBookingCategories
        Me.GridViewBookingCategories.Name = "GridViewBookingCategories"
        Me.GridViewBookingCategories.OptionsCustomization.AllowGroup = False
        Me.GridViewBookingCategories.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookingCategories.OptionsView.ShowGroupPanel = False
        '
        'colCode
        '
        Me.colCode.Caption = "Code"
        Me.colCode.ColumnEdit = Me.txtCode7
        Me.colCode.FieldName = "Code"
        Me.colCode.MinWidth = 70
        Me.colCode.Name = "colCode"
        Me.colCode.OptionsColumn.FixedWidth = True
        Me.colCode.Visible = True
        Me.colCode.VisibleIndex = 0
        Me.colCode.Width = 80
        '
        'txtCode7
        '
        Me.txtCode7.AutoHeight = False
        Me.txtCode7.MaxLength = 7
        Me.txtCode7.Name = "txtCode7"
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.ColumnEdit = Me.txtDescription
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 1
        Me.colDescription.Width = 271
        '
        'txtDescription
        '
        Me.txtDescription.AutoHeight = False
        Me.txtDescription.MaxLength = 50
        Me.txtDescription.Name = "txtDescription"
        '
        'colColor
        '
        Me.colColor.Caption = "Back Color"
        Me.colColor.ColumnEdit = Me.ColorSelect
        Me.colColor.FieldName = "Color"
        Me.colColor.MinWidth = 85
        Me.colColor.Name = "colColor"
        Me.colColor.Visible = True
        Me.colColor.VisibleIndex = 2
        Me.colColor.Width = 85
        '
        'ColorSelect
        '
        Me.ColorSelect.AutoHeight = False
        Me.ColorSelect.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorSelect.Name = "ColorSelect"
        Me.ColorSelect.ShowSystemColors = False
        Me.ColorSelect.StoreColorAsInteger = True
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Text Color"
        Me.GridColumn2.ColumnEdit = Me.ColorSelect
        Me.GridColumn2.FieldName = "TextColor"
        Me.GridColumn2.MinWidth = 85
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 85
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Owner Booking?"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn3.FieldName = "OwnerBooking"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 110
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "Tax Exempt?"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn4.FieldName = "TaxExempt"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 110
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "MCUserID"
        Me.GridColumn13.FieldName = "MCUserID"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "ID"
        Me.GridColumn31.FieldName = "ID"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        '
        'colAllowMoveOnBookingScheduler
        '
        Me.colAllowMoveOnBookingScheduler.AppearanceCell.Options.UseTextOptions = True
        Me.colAllowMoveOnBookingScheduler.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAllowMoveOnBookingScheduler.AppearanceHeader.Options.UseTextOptions = True
        Me.colAllowMoveOnBookingScheduler.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAllowMoveOnBookingScheduler.Caption = "Allow Cut/Paste?"
        Me.colAllowMoveOnBookingScheduler.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.colAllowMoveOnBookingScheduler.FieldName = "AllowMoveOnBookingScheduler"
        Me.colAllowMoveOnBookingScheduler.Name = "colAllowMoveOnBookingScheduler"
        Me.colAllowMoveOnBookingScheduler.ToolTip = "Allow booking to be cut and pasted on booking scheduler?"
        Me.colAllowMoveOnBookingScheduler.Visible = True
        Me.colAllowMoveOnBookingScheduler.VisibleIndex = 6
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 327)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(742, 38)
        Me.PanelControl2.TabIndex = 7
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnDeleteBookingCategory)
        Me.PanelControl4.Controls.Add(Me.btnAddBookingCategory)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(482, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(260, 38)
        Me.PanelControl4.TabIndex = 9
        '
        'btnDeleteBookingCategory
        '
        Me.btnDeleteBookingCategory.Location = New System.Drawing.Point(14, 4)
        Me.btnDeleteBookingCategory.Name = "btnDeleteBookingCategory"
        Me.btnDeleteBookingCategory.Size = New System.Drawing.Size(106, 26)
        Me.btnDeleteBookingCategory.TabIndex = 7
        Me.btnDeleteBookingCategory.Text = "Delete Category"
        '
        'btnAddBookingCategory
        '
        Me.btnAddBookingCategory.Location = New System.Drawing.Point(148, 4)
        Me.btnAddBookingCategory.Name = "btnAddBookingCategory"
        Me.btnAddBookingCategory.Size = New System.Drawing.Size(106, 26)
        Me.btnAddBookingCategory.TabIndex = 8
        Me.btnAddBookingCategory.Text = "Add Category"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.gleDefaultNewOnlineBookingCategory)
        Me.PanelControl3.Controls.Add(Me.LabelControl16)
        Me.PanelControl3.Controls.Add(Me.gleDefaultNewTOBookingCategory)
        Me.PanelControl3.Controls.Add(Me.LabelControl8)
        Me.PanelControl3.Controls.Add(Me.gleDefaultNewMCBookingCategory)
        Me.PanelControl3.Controls.Add(Me.LabelControl7)
        Me.PanelControl3.Controls.Add(Me.gleDefaultNewOwnerBookingCategory)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 365)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(742, 135)
        Me.PanelControl3.TabIndex = 8
        '
        'gleDefaultNewOnlineBookingCategory
        '
        Me.gleDefaultNewOnlineBookingCategory.Location = New System.Drawing.Point(358, 70)
        Me.gleDefaultNewOnlineBookingCategory.Name = "gleDefaultNewOnlineBookingCategory"
        Me.gleDefaultNewOnlineBookingCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleDefaultNewOnlineBookingCategory.Properties.DataSource = Me.BSBookingCategories

    End Sub

End Class
