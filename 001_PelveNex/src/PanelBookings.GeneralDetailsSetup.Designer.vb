Partial Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelBookings))
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn18, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridColumn18.Caption = "Booking Agent"
        Me.GridColumn18.FieldName = "Company"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        '
        'lblSupersiteAgent
        '
        Me.lblSupersiteAgent.Location = New System.Drawing.Point(6, 185)
        Me.lblSupersiteAgent.Name = "lblSupersiteAgent"
        Me.lblSupersiteAgent.Size = New System.Drawing.Size(77, 13)
        Me.lblSupersiteAgent.TabIndex = 77
        Me.lblSupersiteAgent.Text = "Supersite Agent"
        '
        'btnRateDetails
        '
        Me.btnRateDetails.Appearance.Options.UseTextOptions = True
        Me.btnRateDetails.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnRateDetails.Image = My.Resources.navTotalBookingSummary
        Me.btnRateDetails.Location = New System.Drawing.Point(240, 102)
        Me.btnRateDetails.Name = "btnRateDetails"
        Me.btnRateDetails.Size = New System.Drawing.Size(100, 37)
        Me.btnRateDetails.TabIndex = 7
        Me.btnRateDetails.Text = "Total Booking Summary"
        '
        'gleReferrer
        '
        Me.gleReferrer.EditValue = 0
        Me.gleReferrer.Location = New System.Drawing.Point(89, 156)
        Me.gleReferrer.MenuManager = Me.BarManager1
        Me.gleReferrer.Name = "gleReferrer"
        Me.gleReferrer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleReferrer.Properties.DisplayMember = "FileAs"
        Me.gleReferrer.Properties.NullText = ""
        Me.gleReferrer.Properties.ValueMember = "ID"
        Me.gleReferrer.Properties.View = Me.GridView11
        Me.gleReferrer.Size = New System.Drawing.Size(135, 20)
        Me.gleReferrer.TabIndex = 5
        Me.gleReferrer.ToolTip = "This is taken from your contacts database, if a contact is flagged as a booking a" & _
    "gent"
        '
        'GridView11
        '
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16})
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsCustomization.AllowGroup = False
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView11.OptionsView.EnableAppearanceOddRow = True
        Me.GridView11.OptionsView.ShowAutoFilterRow = True
        Me.GridView11.OptionsView.ShowColumnHeaders = False
        Me.GridView11.OptionsView.ShowGroupPanel = False
        Me.GridView11.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn16, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Agent / Referrer"
        Me.GridColumn16.FieldName = "FileAs"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(3, 13)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl21.TabIndex = 68
        Me.LabelControl21.Text = "Booking Ref"
        '
        'lblReferrer
        '
        Me.lblReferrer.Location = New System.Drawing.Point(6, 159)
        Me.lblReferrer.Name = "lblReferrer"
        Me.lblReferrer.Size = New System.Drawing.Size(69, 13)
        Me.lblReferrer.TabIndex = 75
        Me.lblReferrer.Text = "Booking Agent"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(89, 76)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.MaxLength = 50
        Me.txtName.Size = New System.Drawing.Size(251, 20)
        Me.txtName.TabIndex = 2
        '
        'dteDateBooked
        '
        Me.dteDateBooked.EditValue = Nothing
        Me.dteDateBooked.Location = New System.Drawing.Point(89, 130)
        Me.dteDateBooked.Name = "dteDateBooked"
        Me.dteDateBooked.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDateBooked.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDateBooked.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDateBooked.Properties.DisplayFormat.FormatString = "d MMM yyyy (ddd)"
        Me.dteDateBooked.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dteDateBooked.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteDateBooked.Size = New System.Drawing.Size(135, 20)
        Me.dteDateBooked.TabIndex = 4
        '
        'txtBookingID
        '
        Me.txtBookingID.Location = New System.Drawing.Point(89, 10)
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBookingID.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBookingID.Properties.ReadOnly = True
        Me.txtBookingID.Size = New System.Drawing.Size(62, 20)
        Me.txtBookingID.TabIndex = 0
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(6, 133)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl30.TabIndex = 73
        Me.LabelControl30.Text = "Date Booked"
        '
        'txtLBC
        '
        Me.txtLBC.Location = New System.Drawing.Point(89, 104)
        Me.txtLBC.MenuManager = Me.BarManager1
        Me.txtLBC.Name = "txtLBC"
        Me.txtLBC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLBC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLBC.Properties.MaxLength = 20
        Me.txtLBC.Size = New System.Drawing.Size(134, 20)
        Me.txtLBC.TabIndex = 3
        Me.txtLBC.ToolTip = "Lock Box Code"
        '
        'pnlBookingCategory
        '
        Me.pnlBookingCategory.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBookingCategory.Appearance.Options.UseBackColor = True
        Me.pnlBookingCategory.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBookingCategory.Controls.Add(Me.cmbBookingCategory)
        Me.pnlBookingCategory.Controls.Add(Me.lblBookingCategory)
        Me.pnlBookingCategory.Location = New System.Drawing.Point(3, 36)
        Me.pnlBookingCategory.Name = "pnlBookingCategory"
        Me.pnlBookingCategory.Size = New System.Drawing.Size(229, 27)
        Me.pnlBookingCategory.TabIndex = 72
        '
        'cmbBookingCategory
        '
        Me.cmbBookingCategory.Location = New System.Drawing.Point(86, 4)
        Me.cmbBookingCategory.MenuManager = Me.BarManager1
        Me.cmbBookingCategory.Name = "cmbBookingCategory"
        Me.cmbBookingCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBookingCategory.Properties.NullText = ""
        Me.cmbBookingCategory.Properties.PopupSizeable = False
        Me.cmbBookingCategory.Properties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorEdit1})
        Me.cmbBookingCategory.Properties.View = Me.GridView9
        Me.cmbBookingCategory.Size = New System.Drawing.Size(135, 20)
        Me.cmbBookingCategory.TabIndex = 69
        Me.cmbBookingCategory.TabStop = False
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        Me.RepositoryItemColorEdit1.StoreColorAsInteger = True
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.colMCUserID, Me.GridColumn28})
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[MCUserID] == 0"
        Me.GridView9.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsBehavior.Editable = False
        Me.GridView9.OptionsCustomization.AllowFilter = False
        Me.GridView9.OptionsCustomization.AllowGroup = False
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.OptionsView.ShowIndicator = False
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Code"
        Me.GridColumn12.FieldName = "Code"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Description"
        Me.GridColumn13.FieldName = "Description"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 1
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Color"
        Me.GridColumn14.ColumnEdit = Me.RepositoryItemColorEdit1
        Me.GridColumn14.FieldName = "Color"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 2
        '
        'colMCUserID
        '
        Me.colMCUserID.Caption = "MCUserID"
        Me.colMCUserID.FieldName = "MCUserID"
        Me.colMCUserID.Name = "colMCUserID"
        Me.colMCUserID.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "OwnerBooking"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.ShowInCustomizationForm = False
        '
        'lblBookingCategory
        '
        Me.lblBookingCategory.Location = New System.Drawing.Point(3, 6)
        Me.lblBookingCategory.Name = "lblBookingCategory"
        Me.lblBookingCategory.Size = New System.Drawing.Size(45, 13)
        Me.lblBookingCategory.TabIndex = 70
        Me.lblBookingCategory.Text = "Category"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(6, 79)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl22.TabIndex = 69
        Me.LabelControl22.Text = "Guest Name"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(6, 107)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl27.TabIndex = 71
        Me.LabelControl27.Text = "Lock Box"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.ckBookingRequirements)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.txtBookingRequirements)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(352, 160)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'ckBookingRequirements
        '
        Me.ckBookingRequirements.Dock = System.Windows.Forms.DockStyle.Left
        Me.ckBookingRequirements.HotTrackItems = True
        Me.ckBookingRequirements.Location = New System.Drawing.Point(0, 0)
        Me.ckBookingRequirements.Name = "ckBookingRequirements"
        Me.ckBookingRequirements.Size = New System.Drawing.Size(183, 160)
        Me.ckBookingRequirements.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.ckBookingRequirements.TabIndex = 0
        '
        'txtBookingRequirements
        '
        Me.txtBookingRequirements.Location = New System.Drawing.Point(196, 3)
        Me.txtBookingRequirements.Name = "txtBookingRequirements"
        Me.txtBookingRequirements.Properties.ReadOnly = True
        Me.txtBookingRequirements.Size = New System.Drawing.Size(107, 20)
        Me.txtBookingRequirements.TabIndex = 60
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblPartySize)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl6)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl8)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl7)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.numChildren)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.numAdults)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(352, 63)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'lblPartySize
        '
        Me.lblPartySize.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPartySize.Location = New System.Drawing.Point(77, 32)
        Me.lblPartySize.Name = "lblPartySize"
        Me.lblPartySize.Size = New System.Drawing.Size(57, 13)
        Me.lblPartySize.TabIndex = 1
        Me.lblPartySize.Text = "0"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(3, 8)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Adults"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(3, 32)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = "Total"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(189, 8)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "Children"
        '
        'numChildren
        '
        Me.numChildren.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numChildren.Location = New System.Drawing.Point(263, 5)
        Me.numChildren.MenuManager = Me.BarManager1
        Me.numChildren.Name = "numChildren"
        Me.numChildren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.numChildren.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numChildren.Properties.IsFloatValue = False
        Me.numChildren.Properties.Mask.EditMask = "N00"
        Me.numChildren.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numChildren.Size = New System.Drawing.Size(57, 20)
        Me.numChildren.TabIndex = 2
        '
        'numAdults
        '
        Me.numAdults.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAdults.Location = New System.Drawing.Point(77, 5)
        Me.numAdults.MenuManager = Me.BarManager1
        Me.numAdults.Name = "numAdults"
        Me.numAdults.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.numAdults.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.numAdults.Properties.IsFloatValue = False
        Me.numAdults.Properties.Mask.EditMask = "N00"
        Me.numAdults.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numAdults.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAdults.Size = New System.Drawing.Size(57, 20)
        Me.numAdults.TabIndex = 0
        '
        'ArrivalDepartureTab
        '
        Me.ArrivalDepartureTab.Controls.Add(Me.grpCheckInOut)
        Me.ArrivalDepartureTab.Controls.Add(Me.txtDepartureInfo)
        Me.ArrivalDepartureTab.Controls.Add(Me.LabelControl26)
        Me.ArrivalDepartureTab.Controls.Add(Me.txtArrivalInfo)
        Me.ArrivalDepartureTab.Controls.Add(Me.LabelControl17)
        Me.ArrivalDepartureTab.Controls.Add(Me.btnMove)
        Me.ArrivalDepartureTab.Controls.Add(Me.btnGuestBookingConfirmation)
        Me.ArrivalDepartureTab.Name = "ArrivalDepartureTab"
        Me.ArrivalDepartureTab.Size = New System.Drawing.Size(345, 241)
        Me.ArrivalDepartureTab.TabIndex = 4
        '
        'grpCheckInOut
        '
        Me.grpCheckInOut.Controls.Add(Me.LabelControl3)
        Me.grpCheckInOut.Controls.Add(Me.LabelControl23)
        Me.grpCheckInOut.Controls.Add(Me.btnUpdateDates)
        Me.grpCheckInOut.Controls.Add(Me.cmbDepartureTime)
        Me.grpCheckInOut.Controls.Add(Me.cmbArrivalTime)
        Me.grpCheckInOut.Controls.Add(Me.ckLateCheckout)
        Me.grpCheckInOut.Controls.Add(Me.LabelControl24)
        Me.grpCheckInOut.Controls.Add(Me.lblNights)
        Me.grpCheckInOut.Controls.Add(Me.ckEarlyCheckin)
        Me.grpCheckInOut.Controls.Add(Me.dteArrive)
        Me.grpCheckInOut.Controls.Add(Me.dteDepart)
        Me.grpCheckInOut.Location = New System.Drawing.Point(3, 3)
        Me.grpCheckInOut.Name = "grpCheckInOut"
        Me.grpCheckInOut.Size = New System.Drawing.Size(342, 146)
        Me.grpCheckInOut.TabIndex = 77
        Me.grpCheckInOut.Text = "Check-in / Check-out"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(252, 25)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl3.TabIndex = 77
        Me.LabelControl3.Text = "Time"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(10, 25)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl23.TabIndex = 70
        Me.LabelControl23.Text = "Arrival"
        '
        'btnUpdateDates
        '
        Me.btnUpdateDates.Location = New System.Drawing.Point(89, 120)
        Me.btnUpdateDates.Name = "btnUpdateDates"
        Me.btnUpdateDates.Size = New System.Drawing.Size(46, 19)
        Me.btnUpdateDates.TabIndex = 76
        Me.btnUpdateDates.Text = "Edit.."
        '
        'cmbDepartureTime
        '
        Me.cmbDepartureTime.EditValue = "10:00"
        Me.cmbDepartureTime.Location = New System.Drawing.Point(252, 88)
        Me.cmbDepartureTime.MenuManager = Me.BarManager1
        Me.cmbDepartureTime.Name = "cmbDepartureTime"
        Me.cmbDepartureTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDepartureTime.Properties.DropDownRows = 24
        Me.cmbDepartureTime.Properties.Items.AddRange(New Object() {"0:00 (midnight)", "1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00 (midday)", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cmbDepartureTime.Properties.MaxLength = 15
        Me.cmbDepartureTime.Size = New System.Drawing.Size(72, 20)
        Me.cmbDepartureTime.TabIndex = 5
        '
        'cmbArrivalTime
        '
        Me.cmbArrivalTime.EditValue = "16:00"
        Me.cmbArrivalTime.Location = New System.Drawing.Point(252, 45)
        Me.cmbArrivalTime.MenuManager = Me.BarManager1
        Me.cmbArrivalTime.Name = "cmbArrivalTime"
        Me.cmbArrivalTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbArrivalTime.Properties.DropDownRows = 24
        Me.cmbArrivalTime.Properties.Items.AddRange(New Object() {"0:00 (midnight)", "1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00 (midday)", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cmbArrivalTime.Properties.MaxLength = 15
        Me.cmbArrivalTime.Size = New System.Drawing.Size(72, 20)
        Me.cmbArrivalTime.TabIndex = 4
        '
        'ckLateCheckout
        '
        Me.ckLateCheckout.EditValue = 0
        Me.ckLateCheckout.Location = New System.Drawing.Point(143, 89)
        Me.ckLateCheckout.MenuManager = Me.BarManager1
        Me.ckLateCheckout.Name = "ckLateCheckout"
        Me.ckLateCheckout.Properties.Caption = "Late Check out?"
        Me.ckLateCheckout.Properties.ValueChecked = -1
        Me.ckLateCheckout.Properties.ValueUnchecked = 0
        Me.ckLateCheckout.Size = New System.Drawing.Size(103, 19)
        Me.ckLateCheckout.TabIndex = 3
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(10, 70)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl24.TabIndex = 71
        Me.LabelControl24.Text = "Departure"
        '
        'lblNights
        '
        Me.lblNights.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNights.Location = New System.Drawing.Point(10, 123)
        Me.lblNights.Name = "lblNights"
        Me.lblNights.Size = New System.Drawing.Size(30, 13)
        Me.lblNights.TabIndex = 52
        Me.lblNights.Text = "Nights"
        '
        'ckEarlyCheckin
        '
        Me.ckEarlyCheckin.EditValue = 0
        Me.ckEarlyCheckin.Location = New System.Drawing.Point(143, 45)
        Me.ckEarlyCheckin.MenuManager = Me.BarManager1
        Me.ckEarlyCheckin.Name = "ckEarlyCheckin"
        Me.ckEarlyCheckin.Properties.Caption = "Early Check in?"
        Me.ckEarlyCheckin.Properties.ValueChecked = -1
        Me.ckEarlyCheckin.Properties.ValueUnchecked = 0
        Me.ckEarlyCheckin.Size = New System.Drawing.Size(96, 19)
        Me.ckEarlyCheckin.TabIndex = 2
        '
        'dteArrive
        '
        Me.dteArrive.Location = New System.Drawing.Point(10, 44)
        Me.dteArrive.Name = "dteArrive"
        Me.dteArrive.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteArrive.Properties.DisplayFormat.FormatString = "MMM dd, yyyy (ddd)"
        Me.dteArrive.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dteArrive.Properties.EditFormat.FormatString = "d"
        Me.dteArrive.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dteArrive.Properties.Mask.EditMask = "d"
        Me.dteArrive.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.dteArrive.Properties.ReadOnly = True
        Me.dteArrive.Size = New System.Drawing.Size(125, 20)
        Me.dteArrive.TabIndex = 0
        '
        'dteDepart
        '
        Me.dteDepart.Location = New System.Drawing.Point(11, 89)
        Me.dteDepart.Name = "dteDepart"
        Me.dteDepart.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDepart.Properties.DisplayFormat.FormatString = "MMM dd, yyyy (ddd)"
        Me.dteDepart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dteDepart.Properties.EditFormat.FormatString = "d"
        Me.dteDepart.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dteDepart.Properties.Mask.EditMask = "d"
        Me.dteDepart.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.dteDepart.Properties.ReadOnly = True
        Me.dteDepart.Size = New System.Drawing.Size(124, 20)
        Me.dteDepart.TabIndex = 1
        '
        'txtDepartureInfo
        '
        Me.txtDepartureInfo.Location = New System.Drawing.Point(79, 181)
        Me.txtDepartureInfo.MenuManager = Me.BarManager1
        Me.txtDepartureInfo.Name = "txtDepartureInfo"
        Me.txtDepartureInfo.Properties.MaxLength = 75
        Me.txtDepartureInfo.Size = New System.Drawing.Size(266, 20)
        ToolTipTitleItem1.Text = "Arrival Info"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "This is for information relating to the guest arrival, such as flight number, fli" & _
    "ght arrival time, where they need directing from"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem1)
        Me.txtDepartureInfo.SuperTip = SuperToolTip3
        Me.txtDepartureInfo.TabIndex = 75
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(3, 185)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl26.TabIndex = 74
        Me.LabelControl26.Text = "Departure info"
        '
        'txtArrivalInfo
        '
        Me.txtArrivalInfo.Location = New System.Drawing.Point(79, 155)
        Me.txtArrivalInfo.MenuManager = Me.BarManager1
        Me.txtArrivalInfo.Name = "txtArrivalInfo"
        Me.txtArrivalInfo.Properties.MaxLength = 75
        Me.txtArrivalInfo.Size = New System.Drawing.Size(266, 20)
        ToolTipTitleItem2.Text = "Arrival Info"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "This is for information relating to the guest arrival, such as flight number, fli" & _
    "ght arrival time, where they need directing from"
        SuperToolTip4.Items.Add(ToolTipTitleItem2)
        SuperToolTip4.Items.Add(ToolTipItem2)
        Me.txtArrivalInfo.SuperTip = SuperToolTip4
        Me.txtArrivalInfo.TabIndex = 73
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(3, 159)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl17.TabIndex = 72
        Me.LabelControl17.Text = "Arrival info"
        '
        'btnMove
        '
        Me.btnMove.Image = My.Resources.navBookingOverlap16
        Me.btnMove.Location = New System.Drawing.Point(208, 215)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(111, 24)
        Me.btnMove.TabIndex = 8
        Me.btnMove.Text = "Move Booking.."
        '
        'btnGuestBookingConfirmation
        '
        Me.btnGuestBookingConfirmation.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnGuestBookingConfirmation.DropDownControl = Me.popupGuestBookingConfirmation
        Me.btnGuestBookingConfirmation.Image = CType(resources.GetObject("btnGuestBookingConfirmation.Image"), System.Drawing.Image)
        Me.btnGuestBookingConfirmation.Location = New System.Drawing.Point(4, 215)
        Me.btnGuestBookingConfirmation.MenuManager = Me.BarManager1
        Me.btnGuestBookingConfirmation.Name = "btnGuestBookingConfirmation"
        Me.btnGuestBookingConfirmation.Size = New System.Drawing.Size(146, 24)
        Me.btnGuestBookingConfirmation.TabIndex = 7
        Me.btnGuestBookingConfirmation.Text = "Send Confirmation.."
        '
        'NavBarArrivalDeparture
        '
        Me.NavBarArrivalDeparture.Caption = "Arrival / Departure"
        Me.NavBarArrivalDeparture.ControlContainer = Me.ArrivalDepartureTab
        Me.NavBarArrivalDeparture.GroupClientHeight = 248
        Me.NavBarArrivalDeparture.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarArrivalDeparture.Name = "NavBarArrivalDeparture"
        Me.NavBarArrivalDeparture.SmallImage = My.Resources.navBookings16
        '
        'NavBarPartySize
        '
        Me.NavBarPartySize.Caption = "Party Size"
        Me.NavBarPartySize.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarPartySize.GroupClientHeight = 64
        Me.NavBarPartySize.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarPartySize.Name = "NavBarPartySize"
        Me.NavBarPartySize.SmallImage = My.Resources.navCommunityDescription16
        '
        'NavBarBookingRequirements
        '
        Me.NavBarBookingRequirements.Caption = "Booking Requirements"
        Me.NavBarBookingRequirements.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarBookingRequirements.GroupClientHeight = 161
        Me.NavBarBookingRequirements.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarBookingRequirements.Name = "NavBarBookingRequirements"
        Me.NavBarBookingRequirements.SmallImage = My.Resources.navInventory16
        '
        'tabStatus
        '
        Me.tabStatus.Controls.Add(Me.pnlStatus)
        Me.tabStatus.Image = My.Resources.navBackToBack16
        Me.tabStatus.Name = "tabStatus"
        Me.tabStatus.Size = New System.Drawing.Size(354, 580)
        Me.tabStatus.Text = "Status"
        '
        'pnlStatus
        '
        Me.pnlStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlStatus.Controls.Add(Me.PictureEdit3)
        Me.pnlStatus.Controls.Add(Me.ckBFSent)
        Me.pnlStatus.Controls.Add(Me.ckDepositReceived)
        Me.pnlStatus.Controls.Add(Me.ckReferrerPaid)
        Me.pnlStatus.Controls.Add(Me.LabelControl2)
        Me.pnlStatus.Controls.Add(Me.ckCancelled)
        Me.pnlStatus.Controls.Add(Me.txtReferrer)
        Me.pnlStatus.Controls.Add(Me.ckSecDepReturned)
        Me.pnlStatus.Controls.Add(Me.PictureEdit8)
        Me.pnlStatus.Controls.Add(Me.ckBFReceived)
        Me.pnlStatus.Controls.Add(Me.PictureEdit7)
        Me.pnlStatus.Controls.Add(Me.ckSecDepReceived)
        Me.pnlStatus.Controls.Add(Me.PictureEdit6)
        Me.pnlStatus.Controls.Add(Me.ckDirectionsSent)
        Me.pnlStatus.Controls.Add(Me.PictureEdit5)
        Me.pnlStatus.Controls.Add(Me.ckBalanceReceived)
        Me.pnlStatus.Controls.Add(Me.PictureEdit4)
        Me.pnlStatus.Controls.Add(Me.PictureEdit1)
        Me.pnlStatus.Controls.Add(Me.PictureEdit2)
        Me.pnlStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStatus.Location = New System.Drawing.Point(0, 0)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(354, 580)
        Me.pnlStatus.TabIndex = 18
        '
        'PictureEdit3
        '
        Me.PictureEdit3.EditValue = My.Resources.navBookingFormRecived20
        Me.PictureEdit3.Location = New System.Drawing.Point(30, 52)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit3.TabIndex = 19
        '
        'ckBFSent
        '
        Me.ckBFSent.EditValue = 0
        Me.ckBFSent.Location = New System.Drawing.Point(84, 57)
        Me.ckBFSent.Name = "ckBFSent"
        Me.ckBFSent.Properties.Caption = "Booking form sent to Guest"
        Me.ckBFSent.Properties.ValueChecked = -1
        Me.ckBFSent.Properties.ValueUnchecked = 0
        Me.ckBFSent.Size = New System.Drawing.Size(167, 19)
        Me.ckBFSent.TabIndex = 18
        '
        'ckDepositReceived
        '
        Me.ckDepositReceived.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ckDepositReceived.EditValue = 0
        Me.ckDepositReceived.Location = New System.Drawing.Point(84, 26)
        Me.ckDepositReceived.Name = "ckDepositReceived"
        Me.ckDepositReceived.Properties.Caption = "Deposit received"
        Me.ckDepositReceived.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.ckDepositReceived.Properties.ValueChecked = -1
        Me.ckDepositReceived.Properties.ValueGrayed = 2
        Me.ckDepositReceived.Properties.ValueUnchecked = 0
        Me.ckDepositReceived.Size = New System.Drawing.Size(155, 19)
        Me.ckDepositReceived.TabIndex = 0
        '
        'ckReferrerPaid
        '
        Me.ckReferrerPaid.EditValue = 0
        Me.ckReferrerPaid.Location = New System.Drawing.Point(133, 289)
        Me.ckReferrerPaid.Name = "ckReferrerPaid"
        Me.ckReferrerPaid.Properties.Caption = "Commission Paid to referrer?"
        Me.ckReferrerPaid.Properties.ValueChecked = -1
        Me.ckReferrerPaid.Properties.ValueUnchecked = 0
        Me.ckReferrerPaid.Size = New System.Drawing.Size(167, 19)
        Me.ckReferrerPaid.TabIndex = 8
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(30, 255)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(221, 28)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Referred by (this is a free format text field typically for use by owners rather " & _
    "than MC)"
        '
        'ckCancelled
        '
        Me.ckCancelled.EditValue = 0
        Me.ckCancelled.Enabled = False
        Me.ckCancelled.Location = New System.Drawing.Point(84, 325)
        Me.ckCancelled.Name = "ckCancelled"
        Me.ckCancelled.Properties.Caption = "Booking Cancelled"
        Me.ckCancelled.Properties.ValueChecked = -1
        Me.ckCancelled.Properties.ValueUnchecked = 0
        Me.ckCancelled.Size = New System.Drawing.Size(132, 19)
        Me.ckCancelled.TabIndex = 9
        '
        'txtReferrer
        '
        Me.txtReferrer.Location = New System.Drawing.Point(30, 289)
        Me.txtReferrer.Name = "txtReferrer"
        Me.txtReferrer.Properties.MaxLength = 50
        Me.txtReferrer.Size = New System.Drawing.Size(97, 20)
        Me.txtReferrer.TabIndex = 7
        '
        'ckSecDepReturned
        '
        Me.ckSecDepReturned.EditValue = 0
        Me.ckSecDepReturned.Location = New System.Drawing.Point(84, 212)
        Me.ckSecDepReturned.Name = "ckSecDepReturned"
    End Sub

End Class
