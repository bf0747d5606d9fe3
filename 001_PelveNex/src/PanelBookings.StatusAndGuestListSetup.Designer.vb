Partial Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        '
        'ckSecDepReturned
        '
        Me.ckSecDepReturned.Properties.Caption = "Security deposit returned to guest"
        Me.ckSecDepReturned.Properties.ValueChecked = -1
        Me.ckSecDepReturned.Properties.ValueUnchecked = 0
        Me.ckSecDepReturned.Size = New System.Drawing.Size(207, 19)
        Me.ckSecDepReturned.TabIndex = 5
        '
        'PictureEdit8
        '
        Me.PictureEdit8.EditValue = My.Resources.Resources.navBookingFormRecived20
        Me.PictureEdit8.Location = New System.Drawing.Point(30, 81)
        Me.PictureEdit8.Name = "PictureEdit8"
        Me.PictureEdit8.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit8.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit8.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit8.TabIndex = 15
        '
        'ckBFReceived
        '
        Me.ckBFReceived.EditValue = 0
        Me.ckBFReceived.Location = New System.Drawing.Point(84, 88)
        Me.ckBFReceived.Name = "ckBFReceived"
        Me.ckBFReceived.Properties.Caption = "Completed booking form received"
        Me.ckBFReceived.Properties.ValueChecked = -1
        Me.ckBFReceived.Properties.ValueUnchecked = 0
        Me.ckBFReceived.Size = New System.Drawing.Size(207, 19)
        Me.ckBFReceived.TabIndex = 1
        '
        'PictureEdit7
        '
        Me.PictureEdit7.EditValue = My.Resources.Resources.navBalanceRecived20
        Me.PictureEdit7.Location = New System.Drawing.Point(30, 114)
        Me.PictureEdit7.Name = "PictureEdit7"
        Me.PictureEdit7.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit7.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit7.TabIndex = 14
        '
        'ckSecDepReceived
        '
        Me.ckSecDepReceived.EditValue = 0
        Me.ckSecDepReceived.Location = New System.Drawing.Point(84, 150)
        Me.ckSecDepReceived.Name = "ckSecDepReceived"
        Me.ckSecDepReceived.Properties.Caption = "Security deposit received"
        Me.ckSecDepReceived.Properties.ValueChecked = -1
        Me.ckSecDepReceived.Properties.ValueUnchecked = 0
        Me.ckSecDepReceived.Size = New System.Drawing.Size(154, 19)
        Me.ckSecDepReceived.TabIndex = 3
        '
        'PictureEdit6
        '
        Me.PictureEdit6.EditValue = My.Resources.Resources.navSecurityDepositRecived20
        Me.PictureEdit6.Location = New System.Drawing.Point(30, 148)
        Me.PictureEdit6.Name = "PictureEdit6"
        Me.PictureEdit6.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit6.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit6.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit6.TabIndex = 13
        '
        'ckDirectionsSent
        '
        Me.ckDirectionsSent.EditValue = 0
        Me.ckDirectionsSent.Location = New System.Drawing.Point(84, 181)
        Me.ckDirectionsSent.Name = "ckDirectionsSent"
        Me.ckDirectionsSent.Properties.Caption = "Directions sent"
        Me.ckDirectionsSent.Properties.ValueChecked = -1
        Me.ckDirectionsSent.Properties.ValueUnchecked = 0
        Me.ckDirectionsSent.Size = New System.Drawing.Size(109, 19)
        Me.ckDirectionsSent.TabIndex = 4
        '
        'PictureEdit5
        '
        Me.PictureEdit5.EditValue = My.Resources.Resources.navDirectionsSent20
        Me.PictureEdit5.Location = New System.Drawing.Point(30, 182)
        Me.PictureEdit5.Name = "PictureEdit5"
        Me.PictureEdit5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit5.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit5.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit5.TabIndex = 12
        '
        'ckBalanceReceived
        '
        Me.ckBalanceReceived.EditValue = 0
        Me.ckBalanceReceived.Location = New System.Drawing.Point(84, 119)
        Me.ckBalanceReceived.Name = "ckBalanceReceived"
        Me.ckBalanceReceived.Properties.Caption = "Balance received"
        Me.ckBalanceReceived.Properties.ValueChecked = -1
        Me.ckBalanceReceived.Properties.ValueUnchecked = 0
        Me.ckBalanceReceived.Size = New System.Drawing.Size(108, 19)
        Me.ckBalanceReceived.TabIndex = 2
        '
        'PictureEdit4
        '
        Me.PictureEdit4.EditValue = My.Resources.Resources.navSecurityDepositRetured20
        Me.PictureEdit4.Location = New System.Drawing.Point(30, 211)
        Me.PictureEdit4.Name = "PictureEdit4"
        Me.PictureEdit4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit4.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit4.TabIndex = 11
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.navDepositRecived20
        Me.PictureEdit1.Location = New System.Drawing.Point(30, 25)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit1.TabIndex = 8
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = My.Resources.Resources.navBookingCancelled20
        Me.PictureEdit2.Location = New System.Drawing.Point(30, 323)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Size = New System.Drawing.Size(31, 20)
        Me.PictureEdit2.TabIndex = 9
        Me.PictureEdit2.Visible = False
        '
        'tabMoreInfo
        '
        Me.tabMoreInfo.Controls.Add(Me.grpComments)
        Me.tabMoreInfo.Controls.Add(Me.GroupControl2)
        Me.tabMoreInfo.Controls.Add(Me.GroupControl1)
        Me.tabMoreInfo.Controls.Add(Me.grpContactDetails)
        Me.tabMoreInfo.Image = My.Resources.Resources.navContactForm16
        Me.tabMoreInfo.Name = "tabMoreInfo"
        Me.tabMoreInfo.Size = New System.Drawing.Size(354, 580)
        Me.tabMoreInfo.Text = "More Info"
        '
        'grpComments
        '
        Me.grpComments.Controls.Add(Me.txtComments)
        Me.grpComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpComments.Location = New System.Drawing.Point(0, 150)
        Me.grpComments.Name = "grpComments"
        Me.grpComments.Size = New System.Drawing.Size(354, 282)
        Me.grpComments.TabIndex = 71
        Me.grpComments.Text = "Comments (appears on various reports)"
        '
        'txtComments
        '
        Me.txtComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComments.Location = New System.Drawing.Point(2, 21)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(350, 259)
        Me.txtComments.TabIndex = 0
        Me.txtComments.UseOptimizedRendering = True
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtPrivateComments)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 432)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(354, 93)
        Me.GroupControl2.TabIndex = 73
        Me.GroupControl2.Text = "Private Comments (appear here only)"
        '
        'txtPrivateComments
        '
        Me.txtPrivateComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPrivateComments.Location = New System.Drawing.Point(2, 21)
        Me.txtPrivateComments.Name = "txtPrivateComments"
        Me.txtPrivateComments.Size = New System.Drawing.Size(350, 70)
        Me.txtPrivateComments.TabIndex = 0
        Me.txtPrivateComments.UseOptimizedRendering = True
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnTrackChanges)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 525)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(354, 55)
        Me.GroupControl1.TabIndex = 72
        Me.GroupControl1.Text = "Tools"
        '
        'btnTrackChanges
        '
        Me.btnTrackChanges.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTrackChanges.DropDownControl = Me.popupBookingChanges
        Me.btnTrackChanges.Image = My.Resources.Resources.AccessControl
        Me.btnTrackChanges.Location = New System.Drawing.Point(4, 25)
        Me.btnTrackChanges.MenuManager = Me.BarManager1
        Me.btnTrackChanges.Name = "btnTrackChanges"
        Me.btnTrackChanges.Size = New System.Drawing.Size(73, 27)
        Me.btnTrackChanges.TabIndex = 0
        Me.btnTrackChanges.Text = "Track"
        '
        'popupBookingChanges
        '
        Me.popupBookingChanges.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupBookingChanges.Controls.Add(Me.gridBookings)
        Me.popupBookingChanges.Location = New System.Drawing.Point(1009, 607)
        Me.popupBookingChanges.Manager = Me.BarManager1
        Me.popupBookingChanges.Name = "popupBookingChanges"
        Me.popupBookingChanges.Size = New System.Drawing.Size(539, 196)
        Me.popupBookingChanges.TabIndex = 37
        Me.popupBookingChanges.Visible = False
        '
        'gridBookings
        '
        Me.gridBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridBookings.Location = New System.Drawing.Point(0, 0)
        Me.gridBookings.MainView = Me.GridViewBookings
        Me.gridBookings.Name = "gridBookings"
        Me.gridBookings.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.RepositoryItemDateEdit2})
        Me.gridBookings.Size = New System.Drawing.Size(539, 196)
        Me.gridBookings.TabIndex = 1
        Me.gridBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookings})
        '
        'GridViewBookings
        '
        Me.GridViewBookings.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colStatusDate, Me.GridColumn22, Me.colStatusCode, Me.colBookingID, Me.colMCPropertyName, Me.GridColumn23, Me.colMCCommission, Me.GridColumn24, Me.GridColumn25, Me.colPoolHeat, Me.GridColumn26, Me.GridColumn27, Me.GridColumn20, Me.GridColumn21, Me.GridColumn29, Me.GridColumn30, Me.GridColumn33})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colStatusCode
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "I"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colStatusCode
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "D"
        Me.GridViewBookings.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridViewBookings.GridControl = Me.gridBookings
        Me.GridViewBookings.Name = "GridViewBookings"
        Me.GridViewBookings.OptionsBehavior.Editable = False
        Me.GridViewBookings.OptionsView.ColumnAutoWidth = False
        Me.GridViewBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookings.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookings.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookings.OptionsView.ShowGroupPanel = False
        Me.GridViewBookings.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colStatusDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colStatusDate
        '
        Me.colStatusDate.Caption = "Date"
        Me.colStatusDate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.colStatusDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStatusDate.FieldName = "StatusDate"
        Me.colStatusDate.Name = "colStatusDate"
        Me.colStatusDate.OptionsColumn.AllowFocus = False
        Me.colStatusDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colStatusDate.Visible = True
        Me.colStatusDate.VisibleIndex = 1
        Me.colStatusDate.Width = 110
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "User"
        Me.GridColumn22.FieldName = "Description"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowFocus = False
        Me.GridColumn22.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 2
        Me.GridColumn22.Width = 94
        '
        'colBookingID
        '
        Me.colBookingID.Caption = "Booking ID"
        Me.colBookingID.FieldName = "BookingID"
        Me.colBookingID.Name = "colBookingID"
        Me.colBookingID.OptionsColumn.AllowFocus = False
        Me.colBookingID.Visible = True
        Me.colBookingID.VisibleIndex = 3
        Me.colBookingID.Width = 78
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 4
        Me.colMCPropertyName.Width = 113
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Guest"
        Me.GridColumn23.FieldName = "Name"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowFocus = False
        Me.GridColumn23.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 5
        Me.GridColumn23.Width = 129
        '
        'colMCCommission
        '
        Me.colMCCommission.AppearanceCell.Options.UseTextOptions = True
        Me.colMCCommission.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCCommission.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCCommission.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCCommission.Caption = "Commission"
        Me.colMCCommission.DisplayFormat.FormatString = "#.00"
        Me.colMCCommission.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMCCommission.FieldName = "MCCommission"
        Me.colMCCommission.Name = "colMCCommission"
        Me.colMCCommission.OptionsColumn.AllowFocus = False
        Me.colMCCommission.OptionsFilter.AllowAutoFilter = False
        Me.colMCCommission.OptionsFilter.AllowFilter = False
        Me.colMCCommission.Visible = True
        Me.colMCCommission.VisibleIndex = 6
        Me.colMCCommission.Width = 89
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Arrive"
        Me.GridColumn24.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn24.FieldName = "DateFrom"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowFocus = False
        Me.GridColumn24.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 7
        Me.GridColumn24.Width = 95
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Depart"
        Me.GridColumn25.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn25.FieldName = "DateTo"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowFocus = False
        Me.GridColumn25.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 8
        Me.GridColumn25.Width = 96
        '
        'colPoolHeat
        '
        Me.colPoolHeat.AppearanceCell.Options.UseTextOptions = True
        Me.colPoolHeat.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPoolHeat.AppearanceHeader.Options.UseTextOptions = True
        Me.colPoolHeat.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPoolHeat.Caption = "PH"
        Me.colPoolHeat.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colPoolHeat.FieldName = "PoolHeat"
        Me.colPoolHeat.Name = "colPoolHeat"
        Me.colPoolHeat.OptionsColumn.AllowFocus = False
        Me.colPoolHeat.Visible = True
        Me.colPoolHeat.VisibleIndex = 9
        Me.colPoolHeat.Width = 44
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridColumn26
        '
        Me.GridColumn26.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn26.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn26.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn26.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn26.Caption = "Cancelled"
        Me.GridColumn26.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn26.FieldName = "Cancelled"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 10
        Me.GridColumn26.Width = 69
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Username"
        Me.GridColumn27.FieldName = "Username"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowFocus = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 15
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn20.Caption = "Base Rental"
        Me.GridColumn20.DisplayFormat.FormatString = "0.00"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "BaseRentalAmount"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.AllowFocus = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 11
        '
        'GridColumn21
        '
        Me.GridColumn21.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn21.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn21.Caption = "Base Pool Heat"
        Me.GridColumn21.DisplayFormat.FormatString = "0.00"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "BasePoolHeatAmount"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 12
        '
        'GridColumn29
        '
        Me.GridColumn29.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn29.Caption = "Base Cleaning Fee"
        Me.GridColumn29.DisplayFormat.FormatString = "0.00"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn29.FieldName = "BaseCleaningFeeAmount"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.AllowFocus = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 13
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn30.Caption = "Base Booking Fee"
        Me.GridColumn30.DisplayFormat.FormatString = "0.00"
        Me.GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn30.FieldName = "BaseBookingFeeAmount"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.OptionsColumn.AllowFocus = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 14
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Category"
        Me.GridColumn33.FieldName = "CategoryCode"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 16
        '
        'grpContactDetails
        '
        Me.grpContactDetails.Controls.Add(Me.LabelControl4)
        Me.grpContactDetails.Controls.Add(Me.txtAddress)
        Me.grpContactDetails.Controls.Add(Me.txtEmail)
        Me.grpContactDetails.Controls.Add(Me.lblAddress)
        Me.grpContactDetails.Controls.Add(Me.LabelControl5)
        Me.grpContactDetails.Controls.Add(Me.txtTelephone)
        Me.grpContactDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpContactDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpContactDetails.Name = "grpContactDetails"
        Me.grpContactDetails.Size = New System.Drawing.Size(354, 150)
        Me.grpContactDetails.TabIndex = 70
        Me.grpContactDetails.Text = "Contact Details"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 29)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl4.TabIndex = 66
        Me.LabelControl4.Text = "Email Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(99, 78)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(242, 63)
        Me.txtAddress.TabIndex = 2
        Me.txtAddress.UseOptimizedRendering = True
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(99, 26)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.MaxLength = 50
        Me.txtEmail.Size = New System.Drawing.Size(242, 20)
        Me.txtEmail.TabIndex = 0
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(11, 81)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(39, 13)
        Me.lblAddress.TabIndex = 68
        Me.lblAddress.Text = "Address"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(11, 54)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl5.TabIndex = 67
        Me.LabelControl5.Text = "Telephone"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(99, 52)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Properties.MaxLength = 30
        Me.txtTelephone.Size = New System.Drawing.Size(242, 20)
        Me.txtTelephone.TabIndex = 1
        '
        'tabGuestList
        '
        Me.tabGuestList.Controls.Add(Me.GridPartyMembers)
        Me.tabGuestList.Controls.Add(Me.PanelControl5)
        Me.tabGuestList.Controls.Add(Me.PanelControl2)
        Me.tabGuestList.Image = My.Resources.Resources.navUserAccount16
        Me.tabGuestList.Name = "tabGuestList"
        Me.tabGuestList.Size = New System.Drawing.Size(354, 580)
        Me.tabGuestList.Text = "Guests"
        '
        'GridPartyMembers
        '
        Me.GridPartyMembers.DataSource = Me.bsPartyMembers
        Me.GridPartyMembers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPartyMembers.Location = New System.Drawing.Point(0, 42)
        Me.GridPartyMembers.MainView = Me.GridViewPartyMembers
        Me.GridPartyMembers.Name = "GridPartyMembers"
        Me.GridPartyMembers.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2})
        Me.GridPartyMembers.Size = New System.Drawing.Size(354, 510)
        Me.GridPartyMembers.TabIndex = 0
        Me.GridPartyMembers.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPartyMembers, Me.GridView6})
        '
        'GridViewPartyMembers
        '
        Me.GridViewPartyMembers.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGuestName, Me.colGuestAge})
        Me.GridViewPartyMembers.GridControl = Me.GridPartyMembers
        Me.GridViewPartyMembers.Name = "GridViewPartyMembers"
        Me.GridViewPartyMembers.NewItemRowText = "Click here to add a guest"
        Me.GridViewPartyMembers.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewPartyMembers.OptionsCustomization.AllowFilter = False
        Me.GridViewPartyMembers.OptionsCustomization.AllowGroup = False
        Me.GridViewPartyMembers.OptionsMenu.EnableFooterMenu = False
        Me.GridViewPartyMembers.OptionsNavigation.AutoFocusNewRow = True
        Me.GridViewPartyMembers.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPartyMembers.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewPartyMembers.OptionsView.ShowFooter = True
        Me.GridViewPartyMembers.OptionsView.ShowGroupPanel = False
        Me.GridViewPartyMembers.OptionsView.ShowIndicator = False
        '
        'colGuestName
        '
        Me.colGuestName.Caption = "Guest Name"
        Me.colGuestName.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colGuestName.FieldName = "GuestName"
        Me.colGuestName.Name = "colGuestName"
        Me.colGuestName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "GuestName", "Number of Guests: {0}")})
        Me.colGuestName.Visible = True
        Me.colGuestName.VisibleIndex = 0
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 30
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.NullText = "Enter Name"
        Me.RepositoryItemTextEdit1.NullValuePrompt = "Enter Name"
        '
        'colGuestAge
        '
        Me.colGuestAge.AppearanceCell.Options.UseTextOptions = True
        Me.colGuestAge.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGuestAge.AppearanceHeader.Options.UseTextOptions = True
        Me.colGuestAge.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGuestAge.Caption = "Child Age"
        Me.colGuestAge.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.colGuestAge.FieldName = "GuestAge"
        Me.colGuestAge.Name = "colGuestAge"
        Me.colGuestAge.Visible = True
        Me.colGuestAge.VisibleIndex = 1
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.MaxLength = 10
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.GridPartyMembers
        Me.GridView6.Name = "GridView6"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl9)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(354, 42)
        Me.PanelControl5.TabIndex = 2
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(16, 7)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(321, 30)
        Me.LabelControl9.TabIndex = 0
        Me.LabelControl9.Text = "Guest details entered here will override the Party Size counts you specify in the" & _
    " General Tab"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnAddPartyMember)
        Me.PanelControl2.Controls.Add(Me.btnDeletePartyMember)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 552)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(354, 28)
        Me.PanelControl2.TabIndex = 1
        '
        'btnAddPartyMember
        '
        Me.btnAddPartyMember.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddPartyMember.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAddPartyMember.Location = New System.Drawing.Point(145, 0)
        Me.btnAddPartyMember.Name = "btnAddPartyMember"
        Me.btnAddPartyMember.Size = New System.Drawing.Size(129, 28)
        Me.btnAddPartyMember.TabIndex = 1
        Me.btnAddPartyMember.Text = "Add Party Member"
        '
        'btnDeletePartyMember
        '
        Me.btnDeletePartyMember.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeletePartyMember.Image = My.Resources.Resources.navDeleteContact16
        Me.btnDeletePartyMember.Location = New System.Drawing.Point(0, 0)
        Me.btnDeletePartyMember.Name = "btnDeletePartyMember"
        Me.btnDeletePartyMember.Size = New System.Drawing.Size(145, 28)
        Me.btnDeletePartyMember.TabIndex = 0
        Me.btnDeletePartyMember.Text = "Delete Party Member"
        '
        'tabClean
        '
        Me.tabClean.Controls.Add(Me.GridControl2)
        Me.tabClean.Controls.Add(Me.PanelControl7)
        Me.tabClean.Controls.Add(Me.LabelControl11)
        Me.tabClean.Image = My.Resources.Resources.navCleaning16
        Me.tabClean.Name = "tabClean"
        Me.tabClean.Size = New System.Drawing.Size(354, 580)
        Me.tabClean.Text = "Clean"
        '
        'GridControl2
        '
        Me.GridControl2.DataSource = Me.BSCleans
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 86)
        Me.GridControl2.MainView = Me.GridView5
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemMemoExEdit1, Me.GLECleaner, Me.GLECleanType})
        Me.GridControl2.Size = New System.Drawing.Size(354, 437)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCleanDate, Me.colCleanerID, Me.colCleanType, Me.colCleanComments, Me.colCleanID})
        Me.GridView5.GridControl = Me.GridControl2
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsCustomization.AllowGroup = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCleanDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colCleanDate
        '
        Me.colCleanDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colCleanDate.FieldName = "CleanDate"
        Me.colCleanDate.Name = "colCleanDate"
        Me.colCleanDate.Visible = True
        Me.colCleanDate.VisibleIndex = 0
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colCleanerID
        '
        Me.colCleanerID.Caption = "Cleaner"
        Me.colCleanerID.ColumnEdit = Me.GLECleaner
        Me.colCleanerID.FieldName = "CleanerID"
        Me.colCleanerID.Name = "colCleanerID"
        Me.colCleanerID.Visible = True
        Me.colCleanerID.VisibleIndex = 1
        '
        'GLECleaner
        '
        Me.GLECleaner.AutoHeight = False
        Me.GLECleaner.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.GLECleaner.DisplayMember = "FileAs"
        Me.GLECleaner.Name = "GLECleaner"
        Me.GLECleaner.NullText = "No cleaner assigned"
        Me.GLECleaner.ValueMember = "ID"
        Me.GLECleaner.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Cleaner"
        Me.GridColumn8.FieldName = "FileAs"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'colCleanType
        '
        Me.colCleanType.Caption = "Type"
        Me.colCleanType.ColumnEdit = Me.GLECleanType
        Me.colCleanType.FieldName = "CleanType"
        Me.colCleanType.Name = "colCleanType"
        Me.colCleanType.Visible = True
        Me.colCleanType.VisibleIndex = 2
        '
        'GLECleanType
        '
        Me.GLECleanType.AutoHeight = False
        Me.GLECleanType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.GLECleanType.DisplayMember = "CleanType"
        Me.GLECleanType.Name = "GLECleanType"
        Me.GLECleanType.ValueMember = "ID"
        Me.GLECleanType.View = Me.GridView7
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9})
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.OptionsView.ShowIndicator = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Clean Type"
        Me.GridColumn9.FieldName = "CleanType"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        '
        'colCleanComments
        '
        Me.colCleanComments.Caption = "Comments"
        Me.colCleanComments.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colCleanComments.FieldName = "CleanComments"
        Me.colCleanComments.Name = "colCleanComments"
        Me.colCleanComments.Visible = True
        Me.colCleanComments.VisibleIndex = 3
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'colCleanID
        '
        Me.colCleanID.Caption = "ID"
        Me.colCleanID.FieldName = "CleanID"
        Me.colCleanID.Name = "colCleanID"
        Me.colCleanID.OptionsColumn.AllowEdit = False
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.btnDeleteClean)
        Me.PanelControl7.Controls.Add(Me.btnAddClean)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl7.Location = New System.Drawing.Point(0, 523)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(354, 57)
        Me.PanelControl7.TabIndex = 2
        '
        'btnDeleteClean
        '
        Me.btnDeleteClean.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteClean.Location = New System.Drawing.Point(24, 16)
        Me.btnDeleteClean.Name = "btnDeleteClean"
        Me.btnDeleteClean.Size = New System.Drawing.Size(97, 29)
        Me.btnDeleteClean.TabIndex = 1
        Me.btnDeleteClean.Text = "Delete Clean"
        '
    End Sub
End Class
