Partial Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        '
        'EditingRibbonPageGroup1
        '
        Me.EditingRibbonPageGroup1.Name = "EditingRibbonPageGroup1"
        '
        'StylesRibbonPageGroup1
        '
        Me.StylesRibbonPageGroup1.ItemLinks.Add(Me.ChangeStyleItem1)
        Me.StylesRibbonPageGroup1.Name = "StylesRibbonPageGroup1"
        '
        'InsertRibbonPage1
        '
        Me.InsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.LinksRibbonPageGroup1, Me.ParagraphRibbonPageGroup1, Me.TablesRibbonPageGroup1})
        Me.InsertRibbonPage1.Name = "InsertRibbonPage1"
        Me.InsertRibbonPage1.Text = "Tools"
        '
        'LinksRibbonPageGroup1
        '
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertBookmarkItem1)
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertHyperlinkItem1)
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        '
        'ParagraphRibbonPageGroup1
        '
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleNumberingListItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleBulletedListItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.ToggleMultiLevelListItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.DecreaseIndentItem1)
        Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.IncreaseIndentItem1)
        Me.ParagraphRibbonPageGroup1.Name = "ParagraphRibbonPageGroup1"
        '
        'TablesRibbonPageGroup1
        '
        Me.TablesRibbonPageGroup1.ItemLinks.Add(Me.InsertTableItem1)
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.navRefresh16
        Me.btnRefresh.Location = New System.Drawing.Point(519, 11)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(164, 24)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh Reservations List"
        '
        'btnShowAvailableProperties
        '
        Me.btnShowAvailableProperties.Image = My.Resources.Resources.navShowCancelledBookings16
        Me.btnShowAvailableProperties.Location = New System.Drawing.Point(17, 11)
        Me.btnShowAvailableProperties.Name = "btnShowAvailableProperties"
        Me.btnShowAvailableProperties.Size = New System.Drawing.Size(162, 24)
        Me.btnShowAvailableProperties.TabIndex = 0
        Me.btnShowAvailableProperties.Text = "Show matching properties"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.gridProperties)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(725, 214)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Your properties that match or exceed the selected reservation requirements"
        '
        'gridProperties
        '
        Me.gridProperties.DataSource = Me.BSAvailableProperties
        Me.gridProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridProperties.Location = New System.Drawing.Point(2, 21)
        Me.gridProperties.MainView = Me.GridViewProperties
        Me.gridProperties.Name = "gridProperties"
        Me.gridProperties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gridProperties.Size = New System.Drawing.Size(721, 191)
        Me.gridProperties.TabIndex = 0
        Me.gridProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProperties, Me.GridView2})
        '
        'BSAvailableProperties
        '
        Me.BSAvailableProperties.Filter = "Available=-1"
        '
        'GridViewProperties
        '
        Me.GridViewProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn1, Me.colPool, Me.colGamesRoom, Me.colSpa, Me.GridColumn3, Me.colSleeps, Me.GridColumn4, Me.GridColumn5, Me.colAvailable, Me.GridColumn6})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[Available]=0"
        Me.GridViewProperties.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridViewProperties.GridControl = Me.gridProperties
        Me.GridViewProperties.Name = "GridViewProperties"
        Me.GridViewProperties.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewProperties.OptionsBehavior.Editable = False
        Me.GridViewProperties.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewProperties.OptionsView.ColumnAutoWidth = False
        Me.GridViewProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewProperties.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Property"
        Me.GridColumn2.FieldName = "MCPropertyName"
        Me.GridColumn2.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 119
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPool
        '
        Me.colPool.AppearanceCell.Options.UseTextOptions = True
        Me.colPool.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPool.AppearanceHeader.Options.UseTextOptions = True
        Me.colPool.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPool.Caption = "Pool"
        Me.colPool.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colPool.FieldName = "Pool"
        Me.colPool.Name = "colPool"
        Me.colPool.OptionsColumn.FixedWidth = True
        Me.colPool.Visible = True
        Me.colPool.VisibleIndex = 5
        Me.colPool.Width = 60
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'colGamesRoom
        '
        Me.colGamesRoom.AppearanceCell.Options.UseTextOptions = True
        Me.colGamesRoom.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGamesRoom.AppearanceHeader.Options.UseTextOptions = True
        Me.colGamesRoom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGamesRoom.Caption = "Games"
        Me.colGamesRoom.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colGamesRoom.FieldName = "GamesRoom"
        Me.colGamesRoom.Name = "colGamesRoom"
        Me.colGamesRoom.OptionsColumn.FixedWidth = True
        Me.colGamesRoom.Visible = True
        Me.colGamesRoom.VisibleIndex = 6
        Me.colGamesRoom.Width = 60
        '
        'colSpa
        '
        Me.colSpa.AppearanceCell.Options.UseTextOptions = True
        Me.colSpa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSpa.AppearanceHeader.Options.UseTextOptions = True
        Me.colSpa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSpa.Caption = "Spa"
        Me.colSpa.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSpa.FieldName = "Spa"
        Me.colSpa.Name = "colSpa"
        Me.colSpa.OptionsColumn.FixedWidth = True
        Me.colSpa.Visible = True
        Me.colSpa.VisibleIndex = 7
        Me.colSpa.Width = 50
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Beds"
        Me.GridColumn3.FieldName = "Bedrooms"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 72
        '
        'colSleeps
        '
        Me.colSleeps.AppearanceCell.Options.UseTextOptions = True
        Me.colSleeps.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSleeps.AppearanceHeader.Options.UseTextOptions = True
        Me.colSleeps.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSleeps.FieldName = "Sleeps"
        Me.colSleeps.Name = "colSleeps"
        Me.colSleeps.Visible = True
        Me.colSleeps.VisibleIndex = 9
        Me.colSleeps.Width = 100
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "Community"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 117
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "Class"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 138
        '
        'colAvailable
        '
        Me.colAvailable.AppearanceCell.Options.UseTextOptions = True
        Me.colAvailable.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAvailable.AppearanceHeader.Options.UseTextOptions = True
        Me.colAvailable.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAvailable.Caption = "Available?"
        Me.colAvailable.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colAvailable.FieldName = "Available"
        Me.colAvailable.Name = "colAvailable"
        Me.colAvailable.OptionsColumn.FixedWidth = True
        Me.colAvailable.Visible = True
        Me.colAvailable.VisibleIndex = 1
        Me.colAvailable.Width = 80
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "Gas Free?"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn6.FieldName = "GasFree"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 8
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gridProperties
        Me.GridView2.Name = "GridView2"
        '
        'grpBookingDetails
        '
        Me.grpBookingDetails.Controls.Add(Me.btnWhatIsReservationExchange)
        Me.grpBookingDetails.Controls.Add(Me.ckShowAvailableOnly)
        Me.grpBookingDetails.Controls.Add(Me.btnRequestBooking)
        Me.grpBookingDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpBookingDetails.Location = New System.Drawing.Point(725, 0)
        Me.grpBookingDetails.Name = "grpBookingDetails"
        Me.grpBookingDetails.Size = New System.Drawing.Size(113, 214)
        Me.grpBookingDetails.TabIndex = 3
        Me.grpBookingDetails.Text = "Actions"
        '
        'btnWhatIsReservationExchange
        '
        Me.btnWhatIsReservationExchange.AllowFocus = False
        Me.btnWhatIsReservationExchange.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWhatIsReservationExchange.Appearance.Options.UseBackColor = True
        Me.btnWhatIsReservationExchange.Appearance.Options.UseTextOptions = True
        Me.btnWhatIsReservationExchange.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWhatIsReservationExchange.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnWhatIsReservationExchange.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnWhatIsReservationExchange.Image = My.Resources.Resources.btnWelcomeMouseOver32
        Me.btnWhatIsReservationExchange.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnWhatIsReservationExchange.Location = New System.Drawing.Point(2, 139)
        Me.btnWhatIsReservationExchange.Name = "btnWhatIsReservationExchange"
        Me.btnWhatIsReservationExchange.Size = New System.Drawing.Size(109, 73)
        Me.btnWhatIsReservationExchange.TabIndex = 6
        Me.btnWhatIsReservationExchange.Text = "What is Reservation Exchange?"
        '
        'ckShowAvailableOnly
        '
        Me.ckShowAvailableOnly.EditValue = True
        Me.ckShowAvailableOnly.Location = New System.Drawing.Point(7, 76)
        Me.ckShowAvailableOnly.MenuManager = Me.RibbonControl1
        Me.ckShowAvailableOnly.Name = "ckShowAvailableOnly"
        Me.ckShowAvailableOnly.Properties.Caption = "Available Only"
        Me.ckShowAvailableOnly.Size = New System.Drawing.Size(106, 19)
        Me.ckShowAvailableOnly.TabIndex = 1
        '
        'btnRequestBooking
        '
        Me.btnRequestBooking.Appearance.Options.UseTextOptions = True
        Me.btnRequestBooking.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnRequestBooking.Image = My.Resources.Resources.navAddBooking16
        Me.btnRequestBooking.Location = New System.Drawing.Point(9, 30)
        Me.btnRequestBooking.Name = "btnRequestBooking"
        Me.btnRequestBooking.Size = New System.Drawing.Size(95, 35)
        Me.btnRequestBooking.TabIndex = 0
        Me.btnRequestBooking.Text = "Request Reservation"
        '
        'tabAdmin
        '
        Me.tabAdmin.Controls.Add(Me.tabAdminTabs)
        Me.tabAdmin.Name = "tabAdmin"
        Me.tabAdmin.PageVisible = False
        Me.tabAdmin.Size = New System.Drawing.Size(1066, 636)
        Me.tabAdmin.Text = "Admin"
        '
        'tabAdminTabs
        '
        Me.tabAdminTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAdminTabs.Location = New System.Drawing.Point(0, 0)
        Me.tabAdminTabs.Name = "tabAdminTabs"
        Me.tabAdminTabs.SelectedTabPage = Me.tbManageBookings
        Me.tabAdminTabs.Size = New System.Drawing.Size(1066, 636)
        Me.tabAdminTabs.TabIndex = 1
        Me.tabAdminTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbManageBookings, Me.tbEmailTemplates, Me.tbEmail, Me.tbPackLate})
        '
        'tbManageBookings
        '
        Me.tbManageBookings.Controls.Add(Me.GridCRSAdminBookings)
        Me.tbManageBookings.Controls.Add(Me.grpPropertyDetails)
        Me.tbManageBookings.Controls.Add(Me.grpAddCylavioBooking)
        Me.tbManageBookings.Controls.Add(Me.pnlTools)
        Me.tbManageBookings.Name = "tbManageBookings"
        Me.tbManageBookings.Size = New System.Drawing.Size(1060, 608)
        Me.tbManageBookings.Text = "Manage Bookings"
        '
        'GridCRSAdminBookings
        '
        Me.GridCRSAdminBookings.DataSource = Me.BSAdminCylavioBookings
        Me.GridCRSAdminBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCRSAdminBookings.Location = New System.Drawing.Point(0, 0)
        Me.GridCRSAdminBookings.MainView = Me.GridViewCRSAdminBookings
        Me.GridCRSAdminBookings.Name = "GridCRSAdminBookings"
        Me.GridCRSAdminBookings.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemCheckEdit2, Me.glePropertyClass, Me.gleCommunity, Me.txtDec2dp, Me.ckBoolean0or1, Me.gleMCVisibility, Me.gleSupplier})
        Me.GridCRSAdminBookings.Size = New System.Drawing.Size(629, 346)
        Me.GridCRSAdminBookings.TabIndex = 2
        Me.GridCRSAdminBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCRSAdminBookings})
        '
        'GridViewCRSAdminBookings
        '
        Me.GridViewCRSAdminBookings.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.colTourOp, Me.GridColumn9, Me.GridColumn10, Me.colComments, Me.GridColumn11, Me.GridColumn12, Me.colGasFree, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.colCommunityRequired, Me.GridColumn67, Me.colPropertyClass, Me.colPropertyID, Me.GridColumn68, Me.GridColumn19, Me.GridColumn20, Me.colNights, Me.GridColumn27, Me.colProfit, Me.colTourOpPaidCRS, Me.colCRSPaidMC, Me.GridColumn29, Me.GridColumn33, Me.GridColumn66})
        Me.GridViewCRSAdminBookings.GridControl = Me.GridCRSAdminBookings
        Me.GridViewCRSAdminBookings.Name = "GridViewCRSAdminBookings"
        Me.GridViewCRSAdminBookings.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewCRSAdminBookings.OptionsView.ColumnAutoWidth = False
        Me.GridViewCRSAdminBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCRSAdminBookings.OptionsView.ShowAutoFilterRow = True
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn7.Caption = "Cylavio ID"
        Me.GridColumn7.FieldName = "ID"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Supplier Ref"
        Me.GridColumn8.FieldName = "Ref"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 94
        '
        'colTourOp
        '
        Me.colTourOp.Caption = "Tour Op"
        Me.colTourOp.FieldName = "TourOp"
        Me.colTourOp.Name = "colTourOp"
        Me.colTourOp.Visible = True
        Me.colTourOp.VisibleIndex = 3
        Me.colTourOp.Width = 92
        '
        'GridColumn9
        '
        Me.GridColumn9.FieldName = "GuestName"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 6
        Me.GridColumn9.Width = 116
        '
        'GridColumn10
        '
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn10.FieldName = "DateAdded"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 28
        Me.GridColumn10.Width = 107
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
        Me.RepositoryItemDateEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colComments
        '
        Me.colComments.FieldName = "Comments"
        Me.colComments.Name = "colComments"
        Me.colComments.Visible = True
        Me.colComments.VisibleIndex = 7
        Me.colComments.Width = 151
        '
        'GridColumn11
        '
        Me.GridColumn11.FieldName = "NumGuests"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 8
        Me.GridColumn11.Width = 83
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.FieldName = "Bedrooms"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 9
        '
        'colGasFree
        '
        Me.colGasFree.AppearanceCell.Options.UseTextOptions = True
        Me.colGasFree.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGasFree.AppearanceHeader.Options.UseTextOptions = True
        Me.colGasFree.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGasFree.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colGasFree.FieldName = "GasFree"
        Me.colGasFree.Name = "colGasFree"
        Me.colGasFree.Visible = True
        Me.colGasFree.VisibleIndex = 10
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.ValueChecked = -1
        Me.RepositoryItemCheckEdit2.ValueUnchecked = 0
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn13.FieldName = "Spa"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 11
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn14.FieldName = "GamesRoom"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 12
        Me.GridColumn14.Width = 83
        '
        'GridColumn15
        '
        Me.GridColumn15.FieldName = "Type"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 13
        '
        'GridColumn16
        '
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn16.FieldName = "ArrivalDate"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 4
        Me.GridColumn16.Width = 118
        '
        'GridColumn17
        '
        Me.GridColumn17.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn17.FieldName = "DepartureDate"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 5
        Me.GridColumn17.Width = 116
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn18.FieldName = "PoolRequired"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 15
        Me.GridColumn18.Width = 102
        '
        'colCommunityRequired
        '
        Me.colCommunityRequired.Caption = "Requested Community"
        Me.colCommunityRequired.ColumnEdit = Me.gleCommunity
        Me.colCommunityRequired.FieldName = "CommunityRequired"
        Me.colCommunityRequired.Name = "colCommunityRequired"
        Me.colCommunityRequired.Visible = True
        Me.colCommunityRequired.VisibleIndex = 16
        Me.colCommunityRequired.Width = 139
        '
        'gleCommunity
        '
        Me.gleCommunity.AutoHeight = False
        Me.gleCommunity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCommunity.DisplayMember = "Community"
        Me.gleCommunity.Name = "gleCommunity"
        Me.gleCommunity.ValueMember = "ID"
        Me.gleCommunity.View = Me.GridView3
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn22})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Community"
        Me.GridColumn22.FieldName = "Community"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        '
        'GridColumn67
        '
        Me.GridColumn67.Caption = "Booked Community"
        Me.GridColumn67.FieldName = "BookedCommunity"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.OptionsColumn.AllowEdit = False
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 17
        Me.GridColumn67.Width = 120
        '
        'colPropertyClass
        '
        Me.colPropertyClass.ColumnEdit = Me.glePropertyClass
        Me.colPropertyClass.FieldName = "PropertyClass"
        Me.colPropertyClass.Name = "colPropertyClass"
        Me.colPropertyClass.Visible = True
        Me.colPropertyClass.VisibleIndex = 18
        Me.colPropertyClass.Width = 105
        '
        'glePropertyClass
        '
        Me.glePropertyClass.AutoHeight = False
        Me.glePropertyClass.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyClass.DisplayMember = "Class"
        Me.glePropertyClass.Name = "glePropertyClass"
        Me.glePropertyClass.ValueMember = "ID"
        Me.glePropertyClass.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Class"
        Me.GridColumn21.FieldName = "Class"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 0
        '
        'colPropertyID
        '
        Me.colPropertyID.AppearanceCell.Options.UseTextOptions = True
        Me.colPropertyID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        Me.colPropertyID.Visible = True
        Me.colPropertyID.VisibleIndex = 2
        Me.colPropertyID.Width = 97
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "MC"
        Me.GridColumn68.FieldName = "MCName"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.OptionsColumn.AllowEdit = False
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 22
        Me.GridColumn68.Width = 108
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "MC Rate"
        Me.GridColumn19.ColumnEdit = Me.txtDec2dp
        Me.GridColumn19.DisplayFormat.FormatString = "f2"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "Rate"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.ToolTip = "Amount MC will receive from CRS"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 19
        '
        'txtDec2dp
        '
        Me.txtDec2dp.AutoHeight = False
        Me.txtDec2dp.DisplayFormat.FormatString = "f2"
        Me.txtDec2dp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDec2dp.EditFormat.FormatString = "f2"
        Me.txtDec2dp.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDec2dp.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDec2dp.Name = "txtDec2dp"
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn20.FieldName = "Confirmed"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 23
        '
        'colNights
        '
        Me.colNights.AppearanceCell.Options.UseTextOptions = True
        Me.colNights.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.AppearanceHeader.Options.UseTextOptions = True
        Me.colNights.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.FieldName = "Nights"
        Me.colNights.Name = "colNights"
        Me.colNights.OptionsColumn.AllowEdit = False
        Me.colNights.Visible = True
        Me.colNights.VisibleIndex = 14
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "CRS Rate"
        Me.GridColumn27.ColumnEdit = Me.txtDec2dp
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn27.FieldName = "CRS_Rate"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.ToolTip = "Amount CRS are getting paid by TO"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 20
        '
        'colProfit
        '
        Me.colProfit.Caption = "Profit"
        Me.colProfit.DisplayFormat.FormatString = "f2"
        Me.colProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colProfit.FieldName = "Profit"
        Me.colProfit.Name = "colProfit"
        Me.colProfit.OptionsColumn.AllowEdit = False
        Me.colProfit.OptionsColumn.AllowFocus = False
        Me.colProfit.ShowUnboundExpressionMenu = True
        Me.colProfit.Visible = True
        Me.colProfit.VisibleIndex = 21
        '
        'colTourOpPaidCRS
        '
        Me.colTourOpPaidCRS.Caption = "T.O. Paid CRS?"
        Me.colTourOpPaidCRS.ColumnEdit = Me.ckBoolean0or1
        Me.colTourOpPaidCRS.FieldName = "TourOpPaidCRS"
        Me.colTourOpPaidCRS.Name = "colTourOpPaidCRS"
        Me.colTourOpPaidCRS.Visible = True
        Me.colTourOpPaidCRS.VisibleIndex = 24
        Me.colTourOpPaidCRS.Width = 106
        '
        'ckBoolean0or1
        '
        Me.ckBoolean0or1.AutoHeight = False
        Me.ckBoolean0or1.Caption = "Check"
        Me.ckBoolean0or1.Name = "ckBoolean0or1"
        '
        'colCRSPaidMC
        '
        Me.colCRSPaidMC.Caption = "CRS Paid MC?"
        Me.colCRSPaidMC.ColumnEdit = Me.ckBoolean0or1
        Me.colCRSPaidMC.FieldName = "CRSPaidMC"
        Me.colCRSPaidMC.Name = "colCRSPaidMC"
        Me.colCRSPaidMC.Visible = True
        Me.colCRSPaidMC.VisibleIndex = 25
        Me.colCRSPaidMC.Width = 94
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "MC Visibility"
        Me.GridColumn29.ColumnEdit = Me.gleMCVisibility
        Me.GridColumn29.FieldName = "MCVisibility"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 26
        Me.GridColumn29.Width = 125
        '
        'gleMCVisibility
        '
        Me.gleMCVisibility.AutoHeight = False
        Me.gleMCVisibility.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleMCVisibility.DisplayMember = "MCName"
        Me.gleMCVisibility.Name = "gleMCVisibility"
        Me.gleMCVisibility.ValueMember = "ID"
        Me.gleMCVisibility.View = Me.GridView6
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn30})
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowColumnHeaders = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn30, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GridColumn30"
        Me.GridColumn30.FieldName = "MCName"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 0
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Supplier"
        Me.GridColumn33.ColumnEdit = Me.gleSupplier
        Me.GridColumn33.FieldName = "Supplier"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 27
        '
        'gleSupplier
        '
        Me.gleSupplier.AutoHeight = False
        Me.gleSupplier.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleSupplier.DisplayMember = "FileAs"
        Me.gleSupplier.Name = "gleSupplier"
        Me.gleSupplier.PopupFormSize = New System.Drawing.Size(0, 100)
        Me.gleSupplier.ValueMember = "ID"
        Me.gleSupplier.View = Me.GridView7
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn34})
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowColumnHeaders = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn34, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn34
        '
        Me.GridColumn34.FieldName = "FileAs"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 0
        '
        'GridColumn66
        '
        Me.GridColumn66.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn66.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn66.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn66.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn66.Caption = "Visible"
        Me.GridColumn66.FieldName = "Enabled"
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 29
        '
        'grpPropertyDetails
        '
        Me.grpPropertyDetails.AppearanceCaption.Options.UseTextOptions = True
        Me.grpPropertyDetails.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpPropertyDetails.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.grpPropertyDetails.Controls.Add(Me.tabPropertyDetails)
        Me.grpPropertyDetails.Controls.Add(Me.PanelControl3)
        Me.grpPropertyDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpPropertyDetails.Location = New System.Drawing.Point(629, 0)
        Me.grpPropertyDetails.Name = "grpPropertyDetails"
        Me.grpPropertyDetails.Size = New System.Drawing.Size(431, 346)
        Me.grpPropertyDetails.TabIndex = 3
        Me.grpPropertyDetails.Text = "Property and MC Details"
        Me.grpPropertyDetails.Visible = False
        '
        'tabPropertyDetails
        '
        Me.tabPropertyDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPropertyDetails.Location = New System.Drawing.Point(21, 2)
        Me.tabPropertyDetails.Name = "tabPropertyDetails"
        Me.tabPropertyDetails.SelectedTabPage = Me.tbPropertyDetails
        Me.tabPropertyDetails.Size = New System.Drawing.Size(408, 307)
        Me.tabPropertyDetails.TabIndex = 3
        Me.tabPropertyDetails.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbPropertyDetails, Me.tbMCDetails, Me.tbImage})
        '
        'tbPropertyDetails
        '
        Me.tbPropertyDetails.Controls.Add(Me.PanelControl4)
        Me.tbPropertyDetails.Name = "tbPropertyDetails"
        Me.tbPropertyDetails.Size = New System.Drawing.Size(402, 279)
        Me.tbPropertyDetails.Text = "Property Details"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl26)
        Me.PanelControl4.Controls.Add(Me.ckPropertyGasFree)
        Me.PanelControl4.Controls.Add(Me.ckPropertyGamesRoom)
        Me.PanelControl4.Controls.Add(Me.lblPropertyName)
        Me.PanelControl4.Controls.Add(Me.ckPropertySpa)
        Me.PanelControl4.Controls.Add(Me.LabelControl27)
        Me.PanelControl4.Controls.Add(Me.ckPropertyPool)
        Me.PanelControl4.Controls.Add(Me.lblPropertyAddress)
        Me.PanelControl4.Controls.Add(Me.lblPropertyClass)
        Me.PanelControl4.Controls.Add(Me.LabelControl28)
        Me.PanelControl4.Controls.Add(Me.LabelControl38)
        Me.PanelControl4.Controls.Add(Me.lblPropertyPhone)
        Me.PanelControl4.Controls.Add(Me.lblPropertyCommunity)
        Me.PanelControl4.Controls.Add(Me.LabelControl29)
        Me.PanelControl4.Controls.Add(Me.LabelControl36)
        Me.PanelControl4.Controls.Add(Me.lblPropertyGC)
        Me.PanelControl4.Controls.Add(Me.lblPropertyBaths)
        Me.PanelControl4.Controls.Add(Me.LabelControl31)
        Me.PanelControl4.Controls.Add(Me.LabelControl34)
        Me.PanelControl4.Controls.Add(Me.lblPropertyAC)
        Me.PanelControl4.Controls.Add(Me.lblPropertyBeds)
        Me.PanelControl4.Controls.Add(Me.LabelControl33)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Controls.Add(Me.lblPropertyLBC)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(402, 280)
        Me.PanelControl4.TabIndex = 55
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(19, 13)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl26.TabIndex = 30
        Me.LabelControl26.Text = "Name"
        '
        'ckPropertyGasFree
        '
        Me.ckPropertyGasFree.Location = New System.Drawing.Point(117, 169)
        Me.ckPropertyGasFree.MenuManager = Me.RibbonControl1
        Me.ckPropertyGasFree.Name = "ckPropertyGasFree"
        Me.ckPropertyGasFree.Properties.Caption = "Gas Free"
        Me.ckPropertyGasFree.Size = New System.Drawing.Size(77, 19)
        Me.ckPropertyGasFree.TabIndex = 52
        '
        'ckPropertyGamesRoom
        '
        Me.ckPropertyGamesRoom.Location = New System.Drawing.Point(17, 169)
        Me.ckPropertyGamesRoom.MenuManager = Me.RibbonControl1
        Me.ckPropertyGamesRoom.Name = "ckPropertyGamesRoom"
        Me.ckPropertyGamesRoom.Properties.Caption = "Games Room"
        Me.ckPropertyGamesRoom.Size = New System.Drawing.Size(94, 19)
        Me.ckPropertyGamesRoom.TabIndex = 53
    End Sub

End Class
