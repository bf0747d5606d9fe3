Partial Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'txt15
        '
        Me.txt15.Name = "txt15"
        '
        'GridColumn48
        '
        Me.GridColumn48.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn48.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn48.Caption = "CRS Paid MC?"
        Me.GridColumn48.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn48.FieldName = "CRSPaidMC"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 10
        Me.GridColumn48.Width = 92
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "Date CRS Paid MC"
        Me.GridColumn49.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn49.FieldName = "DateCRSPaidMC"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 19
        Me.GridColumn49.Width = 112
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "CRS MC Payment Ref"
        Me.GridColumn50.ColumnEdit = Me.txt15
        Me.GridColumn50.FieldName = "CRSMCPaymentRef"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 20
        Me.GridColumn50.Width = 129
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnExportPacklate)
        Me.PanelControl6.Controls.Add(Me.btnPrintPacklate)
        Me.PanelControl6.Controls.Add(Me.LabelControl24)
        Me.PanelControl6.Controls.Add(Me.dtePackLateTo)
        Me.PanelControl6.Controls.Add(Me.LabelControl21)
        Me.PanelControl6.Controls.Add(Me.dtePackLateFrom)
        Me.PanelControl6.Controls.Add(Me.ckIncludePackLateCancelledBookings)
        Me.PanelControl6.Controls.Add(Me.btnRefreshPacklate)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 558)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1061, 52)
        Me.PanelControl6.TabIndex = 1
        '
        'btnExportPacklate
        '
        Me.btnExportPacklate.Image = My.Resources.Resources.navCCRefunded20
        Me.btnExportPacklate.Location = New System.Drawing.Point(631, 16)
        Me.btnExportPacklate.Name = "btnExportPacklate"
        Me.btnExportPacklate.Size = New System.Drawing.Size(78, 28)
        Me.btnExportPacklate.TabIndex = 45
        Me.btnExportPacklate.Text = "Export"
        '
        'btnPrintPacklate
        '
        Me.btnPrintPacklate.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintPacklate.Location = New System.Drawing.Point(534, 16)
        Me.btnPrintPacklate.Name = "btnPrintPacklate"
        Me.btnPrintPacklate.Size = New System.Drawing.Size(78, 28)
        Me.btnPrintPacklate.TabIndex = 44
        Me.btnPrintPacklate.Text = "Print"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(153, 5)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl24.TabIndex = 5
        Me.LabelControl24.Text = "Date To"
        '
        'dtePackLateTo
        '
        Me.dtePackLateTo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "PLSearchToDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dtePackLateTo.EditValue = New Date(2012, 12, 31, 0, 0, 0, 0)
        Me.dtePackLateTo.Location = New System.Drawing.Point(153, 24)
        Me.dtePackLateTo.MenuManager = Me.RibbonControl1
        Me.dtePackLateTo.Name = "dtePackLateTo"
        Me.dtePackLateTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtePackLateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtePackLateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtePackLateTo.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dtePackLateTo.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dtePackLateTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtePackLateTo.Size = New System.Drawing.Size(138, 20)
        Me.dtePackLateTo.TabIndex = 4
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(9, 5)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl21.TabIndex = 3
        Me.LabelControl21.Text = "Date From"
        '
        'dtePackLateFrom
        '
        Me.dtePackLateFrom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "PLSearchFromDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dtePackLateFrom.EditValue = New Date(2011, 5, 1, 0, 0, 0, 0)
        Me.dtePackLateFrom.Location = New System.Drawing.Point(9, 24)
        Me.dtePackLateFrom.MenuManager = Me.RibbonControl1
        Me.dtePackLateFrom.Name = "dtePackLateFrom"
        Me.dtePackLateFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtePackLateFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtePackLateFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtePackLateFrom.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dtePackLateFrom.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dtePackLateFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtePackLateFrom.Size = New System.Drawing.Size(138, 20)
        Me.dtePackLateFrom.TabIndex = 2
        '
        'ckIncludePackLateCancelledBookings
        '
        Me.ckIncludePackLateCancelledBookings.Location = New System.Drawing.Point(312, 25)
        Me.ckIncludePackLateCancelledBookings.MenuManager = Me.RibbonControl1
        Me.ckIncludePackLateCancelledBookings.Name = "ckIncludePackLateCancelledBookings"
        Me.ckIncludePackLateCancelledBookings.Properties.Caption = "Include Cancelled?"
        Me.ckIncludePackLateCancelledBookings.Size = New System.Drawing.Size(121, 19)
        Me.ckIncludePackLateCancelledBookings.TabIndex = 1
        '
        'btnRefreshPacklate
        '
        Me.btnRefreshPacklate.Location = New System.Drawing.Point(439, 18)
        Me.btnRefreshPacklate.Name = "btnRefreshPacklate"
        Me.btnRefreshPacklate.Size = New System.Drawing.Size(79, 26)
        Me.btnRefreshPacklate.TabIndex = 0
        Me.btnRefreshPacklate.Text = "Refresh"
        '
        'tbQuaraVan
        '
        Me.tbQuaraVan.Controls.Add(Me.tabQuaraVan)
        Me.tbQuaraVan.Name = "tbQuaraVan"
        Me.tbQuaraVan.PageVisible = False
        Me.tbQuaraVan.Size = New System.Drawing.Size(1066, 636)
        Me.tbQuaraVan.Text = "Availability / Upcoming Arrivals"
        '
        'tabQuaraVan
        '
        Me.tabQuaraVan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabQuaraVan.Location = New System.Drawing.Point(0, 0)
        Me.tabQuaraVan.Name = "tabQuaraVan"
        Me.tabQuaraVan.SelectedTabPage = Me.tbQuaraVanAvailabilityBook
        Me.tabQuaraVan.Size = New System.Drawing.Size(1066, 636)
        Me.tabQuaraVan.TabIndex = 2
        Me.tabQuaraVan.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbQuaraVanAvailabilityBook, Me.tbQuaraVanUpcomingArrivals})
        '
        'tbQuaraVanAvailabilityBook
        '
        Me.tbQuaraVanAvailabilityBook.Controls.Add(Me.GridHBPropertyList)
        Me.tbQuaraVanAvailabilityBook.Controls.Add(Me.GroupControl5)
        Me.tbQuaraVanAvailabilityBook.Controls.Add(Me.CRSPropertySearch)
        Me.tbQuaraVanAvailabilityBook.Name = "tbQuaraVanAvailabilityBook"
        Me.tbQuaraVanAvailabilityBook.Size = New System.Drawing.Size(1060, 608)
        Me.tbQuaraVanAvailabilityBook.Text = "Availability / Book"
        '
        'GridHBPropertyList
        '
        Me.GridHBPropertyList.DataSource = Me.BSQuaraVanSearch
        Me.GridHBPropertyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHBPropertyList.Location = New System.Drawing.Point(0, 116)
        Me.GridHBPropertyList.MainView = Me.GridViewHBPropertyList
        Me.GridHBPropertyList.MenuManager = Me.RibbonControl1
        Me.GridHBPropertyList.Name = "GridHBPropertyList"
        Me.GridHBPropertyList.Size = New System.Drawing.Size(851, 492)
        Me.GridHBPropertyList.TabIndex = 2
        Me.GridHBPropertyList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewHBPropertyList})
        '
        'GridViewHBPropertyList
        '
        Me.GridViewHBPropertyList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn52, Me.GridColumn53, Me.GridColumn59, Me.GridColumn57, Me.GridColumn63, Me.colBathrooms, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn58, Me.GridColumn60, Me.colInternet, Me.GridColumn61, Me.GridColumn62, Me.GridColumn64, Me.GridColumn65})
        Me.GridViewHBPropertyList.GridControl = Me.GridHBPropertyList
        Me.GridViewHBPropertyList.Name = "GridViewHBPropertyList"
        Me.GridViewHBPropertyList.OptionsBehavior.Editable = False
        Me.GridViewHBPropertyList.OptionsFilter.UseNewCustomFilterDialog = True
        Me.GridViewHBPropertyList.OptionsView.ColumnAutoWidth = False
        Me.GridViewHBPropertyList.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewHBPropertyList.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewHBPropertyList.OptionsView.ShowAutoFilterRow = True
        Me.GridViewHBPropertyList.OptionsView.ShowGroupedColumns = True
        Me.GridViewHBPropertyList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn53, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridViewHBPropertyList.ViewCaption = "0 Properties"
        '
        'GridColumn52
        '
        Me.GridColumn52.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn52.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn52.Caption = "Property ID"
        Me.GridColumn52.FieldName = "ID"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsFilter.AllowFilter = False
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 1
        '
        'GridColumn53
        '
        Me.GridColumn53.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn53.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn53.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn53.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn53.Caption = "Beds"
        Me.GridColumn53.FieldName = "Bedrooms"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 4
        Me.GridColumn53.Width = 54
        '
        'GridColumn59
        '
        Me.GridColumn59.FieldName = "Community"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn59.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 3
        Me.GridColumn59.Width = 113
        '
        'GridColumn57
        '
        Me.GridColumn57.FieldName = "Class"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 2
        Me.GridColumn57.Width = 93
        '
        'GridColumn63
        '
        Me.GridColumn63.FieldName = "Type"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 0
        Me.GridColumn63.Width = 82
        '
        'colBathrooms
        '
        Me.colBathrooms.AppearanceCell.Options.UseTextOptions = True
        Me.colBathrooms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBathrooms.AppearanceHeader.Options.UseTextOptions = True
        Me.colBathrooms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBathrooms.Caption = "Baths"
        Me.colBathrooms.FieldName = "Bathrooms"
        Me.colBathrooms.Name = "colBathrooms"
        Me.colBathrooms.OptionsFilter.AllowFilter = False
        Me.colBathrooms.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colBathrooms.Visible = True
        Me.colBathrooms.VisibleIndex = 10
        '
        'GridColumn54
        '
        Me.GridColumn54.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn54.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn54.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn54.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn54.FieldName = "Sleeps"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsFilter.AllowFilter = False
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 5
        Me.GridColumn54.Width = 54
        '
        'GridColumn55
        '
        Me.GridColumn55.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn55.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn55.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn55.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn55.FieldName = "Pool"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 6
        Me.GridColumn55.Width = 46
        '
        'GridColumn56
        '
        Me.GridColumn56.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn56.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn56.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn56.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn56.FieldName = "Spa"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 7
        Me.GridColumn56.Width = 45
        '
        'GridColumn58
        '
        Me.GridColumn58.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn58.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn58.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn58.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn58.FieldName = "GasFree"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 8
        Me.GridColumn58.Width = 59
        '
        'GridColumn60
        '
        Me.GridColumn60.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn60.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn60.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn60.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn60.FieldName = "GamesRoom"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 9
        Me.GridColumn60.Width = 80
        '
        'colInternet
        '
        Me.colInternet.AppearanceCell.Options.UseTextOptions = True
        Me.colInternet.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInternet.AppearanceHeader.Options.UseTextOptions = True
        Me.colInternet.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInternet.FieldName = "Internet"
        Me.colInternet.Name = "colInternet"
        Me.colInternet.Visible = True
        Me.colInternet.VisibleIndex = 11
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "Property Name"
        Me.GridColumn61.FieldName = "MCPropertyName"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.OptionsFilter.AllowFilter = False
        Me.GridColumn61.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 12
        Me.GridColumn61.Width = 129
        '
        'GridColumn62
        '
        Me.GridColumn62.CustomizationCaption = "Address"
        Me.GridColumn62.FieldName = "PropertyAddress1"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn62.OptionsFilter.AllowFilter = False
        Me.GridColumn62.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'GridColumn64
        '
        Me.GridColumn64.Caption = "Management Company"
        Me.GridColumn64.FieldName = "MCName"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn64.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn64.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.GridColumn64.Width = 135
        '
        'GridColumn65
        '
        Me.GridColumn65.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn65.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn65.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn65.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn65.Caption = "CRS Enabled?"
        Me.GridColumn65.FieldName = "CRSEnabled"
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.Visible = True
        Me.GridColumn65.VisibleIndex = 13
        Me.GridColumn65.Width = 85
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.btnDetails)
        Me.GroupControl5.Controls.Add(Me.btnQuaraVanBook)
        Me.GroupControl5.Controls.Add(Me.linkMCEmail)
        Me.GroupControl5.Controls.Add(Me.txtPhone)
        Me.GroupControl5.Controls.Add(Me.txtContact)
        Me.GroupControl5.Controls.Add(Me.txtMC)
        Me.GroupControl5.Controls.Add(Me.LabelControl39)
        Me.GroupControl5.Controls.Add(Me.LabelControl37)
        Me.GroupControl5.Controls.Add(Me.LabelControl35)
        Me.GroupControl5.Controls.Add(Me.LabelControl32)
        Me.GroupControl5.Controls.Add(Me.picVilla)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl5.Location = New System.Drawing.Point(851, 116)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(209, 492)
        Me.GroupControl5.TabIndex = 4
        Me.GroupControl5.Text = "Details"
        '
        'btnDetails
        '
        Me.btnDetails.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.btnDetails.Location = New System.Drawing.Point(101, 248)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(103, 24)
        Me.btnDetails.TabIndex = 12
        Me.btnDetails.Text = "Details"
        '
        'btnQuaraVanBook
        '
        Me.btnQuaraVanBook.Image = My.Resources.Resources.navBookings16
        Me.btnQuaraVanBook.Location = New System.Drawing.Point(101, 278)
        Me.btnQuaraVanBook.Name = "btnQuaraVanBook"
        Me.btnQuaraVanBook.Size = New System.Drawing.Size(103, 24)
        Me.btnQuaraVanBook.TabIndex = 11
        Me.btnQuaraVanBook.Text = "Book Property"
        '
        'linkMCEmail
        '
        Me.linkMCEmail.Location = New System.Drawing.Point(36, 226)
        Me.linkMCEmail.Name = "linkMCEmail"
        Me.linkMCEmail.Size = New System.Drawing.Size(171, 19)
        Me.linkMCEmail.TabIndex = 10
        Me.linkMCEmail.TabStop = True
        Me.linkMCEmail.Text = "LinkLabel1"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(58, 197)
        Me.txtPhone.MenuManager = Me.RibbonControl1
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Properties.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(149, 20)
        Me.txtPhone.TabIndex = 9
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(58, 176)
        Me.txtContact.MenuManager = Me.RibbonControl1
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Properties.ReadOnly = True
        Me.txtContact.Size = New System.Drawing.Size(149, 20)
        Me.txtContact.TabIndex = 8
        '
        'txtMC
        '
        Me.txtMC.Location = New System.Drawing.Point(58, 155)
        Me.txtMC.MenuManager = Me.RibbonControl1
        Me.txtMC.Name = "txtMC"
        Me.txtMC.Properties.ReadOnly = True
        Me.txtMC.Size = New System.Drawing.Size(149, 20)
        Me.txtMC.TabIndex = 7
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(6, 226)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl39.TabIndex = 6
        Me.LabelControl39.Text = "Email"
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(6, 200)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl37.TabIndex = 5
        Me.LabelControl37.Text = "Phone"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(6, 179)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl35.TabIndex = 4
        Me.LabelControl35.Text = "Contact"
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(6, 158)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl32.TabIndex = 3
        Me.LabelControl32.Text = "MC"
        '
        'picVilla
        '
        Me.picVilla.Dock = System.Windows.Forms.DockStyle.Top
        Me.picVilla.Location = New System.Drawing.Point(2, 21)
        Me.picVilla.Name = "picVilla"
        Me.picVilla.Size = New System.Drawing.Size(205, 130)
        Me.picVilla.TabIndex = 2
        Me.picVilla.TabStop = False
        '
        'CRSPropertySearch
        '
        Me.CRSPropertySearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRSPropertySearch.Location = New System.Drawing.Point(0, 0)
        Me.CRSPropertySearch.Name = "CRSPropertySearch"
        Me.CRSPropertySearch.SearchAllProperties = False
        Me.CRSPropertySearch.Size = New System.Drawing.Size(1060, 116)
        Me.CRSPropertySearch.TabIndex = 3
        '
        'tbQuaraVanUpcomingArrivals
        '
        Me.tbQuaraVanUpcomingArrivals.Controls.Add(Me.GridControl1)
        Me.tbQuaraVanUpcomingArrivals.Controls.Add(Me.GroupControl4)
        Me.tbQuaraVanUpcomingArrivals.Name = "tbQuaraVanUpcomingArrivals"
        Me.tbQuaraVanUpcomingArrivals.Size = New System.Drawing.Size(1060, 608)
        Me.tbQuaraVanUpcomingArrivals.Text = "Upcoming Arrivals"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSTOBookingsList
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView8
        Me.GridControl1.MenuManager = Me.RibbonControl1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1060, 526)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView8})
        '
        'GridView8
        '
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCRSBookingRef, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.colCommunityRequested, Me.colCommnityAllocated, Me.colBedroomsRequested, Me.colBedroomsAllocated, Me.colClassRequested, Me.colClassAllocated, Me.GridColumn39, Me.colPropertyAddress1, Me.colCylavioBookingID})
        Me.GridView8.GridControl = Me.GridControl1
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsBehavior.Editable = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        Me.GridView8.OptionsView.ShowViewCaption = True
        Me.GridView8.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn37, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView8.ViewCaption = "Upcoming Arrivals"
        '
        'colCRSBookingRef
        '
        Me.colCRSBookingRef.FieldName = "CRSBookingRef"
        Me.colCRSBookingRef.Name = "colCRSBookingRef"
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Ref #"
        Me.GridColumn35.FieldName = "Ref"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 0
        Me.GridColumn35.Width = 139
        '
        'GridColumn36
        '
        Me.GridColumn36.FieldName = "GuestName"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 1
        Me.GridColumn36.Width = 238
        '
        'GridColumn37
        '
        Me.GridColumn37.FieldName = "ArrivalDate"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        Me.GridColumn37.Width = 238
        '
        'GridColumn38
        '
        Me.GridColumn38.FieldName = "DepartureDate"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 3
        Me.GridColumn38.Width = 238
        '
        'colCommunityRequested
        '
        Me.colCommunityRequested.FieldName = "CommunityRequested"
        Me.colCommunityRequested.Name = "colCommunityRequested"
        '
        'colCommnityAllocated
        '
        Me.colCommnityAllocated.FieldName = "CommnityAllocated"
        Me.colCommnityAllocated.Name = "colCommnityAllocated"
        Me.colCommnityAllocated.Visible = True
        Me.colCommnityAllocated.VisibleIndex = 5
        Me.colCommnityAllocated.Width = 437
        '
        'colBedroomsRequested
        '
        Me.colBedroomsRequested.FieldName = "BedroomsRequested"
        Me.colBedroomsRequested.Name = "colBedroomsRequested"
        '
        'colBedroomsAllocated
        '
        Me.colBedroomsAllocated.FieldName = "BedroomsAllocated"
        Me.colBedroomsAllocated.Name = "colBedroomsAllocated"
        '
        'colClassRequested
        '
        Me.colClassRequested.FieldName = "ClassRequested"
        Me.colClassRequested.Name = "colClassRequested"
        '
        'colClassAllocated
        '
        Me.colClassAllocated.FieldName = "ClassAllocated"
        Me.colClassAllocated.Name = "colClassAllocated"
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn39.FieldName = "Nights"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.FixedWidth = True
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 4
        Me.GridColumn39.Width = 50
        '
        'colPropertyAddress1
        '
        Me.colPropertyAddress1.Caption = "Address"
        Me.colPropertyAddress1.CustomizationCaption = "Address Line 1"
        Me.colPropertyAddress1.FieldName = "PropertyAddress1"
        Me.colPropertyAddress1.Name = "colPropertyAddress1"
        '
        'colCylavioBookingID
        '
        Me.colCylavioBookingID.FieldName = "CylavioBookingID"
        Me.colCylavioBookingID.Name = "colCylavioBookingID"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.btnTOPrintProperty)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl4.Location = New System.Drawing.Point(0, 526)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(1060, 82)
        Me.GroupControl4.TabIndex = 1
        '
        'btnTOPrintProperty
        '
        Me.btnTOPrintProperty.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTOPrintProperty.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnTOPrintProperty.Location = New System.Drawing.Point(2, 21)
        Me.btnTOPrintProperty.Name = "btnTOPrintProperty"
        Me.btnTOPrintProperty.Size = New System.Drawing.Size(64, 59)
        Me.btnTOPrintProperty.TabIndex = 2
        Me.btnTOPrintProperty.Text = "Print"
        '
        'RichEditBarController1
        '
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontNameItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontSizeItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontColorItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontBackColorItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontBoldItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontItalicItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontUnderlineItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontDoubleUnderlineItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontStrikeoutItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontDoubleStrikeoutItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontSuperscriptItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontSubscriptItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FontSizeIncreaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FontSizeDecreaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ClearFormattingItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ShowFontFormItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentLeftItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentCenterItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentRightItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentJustifyItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleNumberingListItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleBulletedListItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleMultiLevelListItem1)
        Me.RichEditBarController1.BarItems.Add(Me.DecreaseIndentItem1)
        Me.RichEditBarController1.BarItems.Add(Me.IncreaseIndentItem1)
        Me.RichEditBarController1.BarItems.Add(Me.CutItem1)
        Me.RichEditBarController1.BarItems.Add(Me.CopyItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PasteItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileNewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileOpenItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveAsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.QuickPrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintPreviewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.UndoItem1)
        Me.RichEditBarController1.BarItems.Add(Me.RedoItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FindItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ReplaceItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ZoomOutItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ZoomInItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertPageBreakItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertBookmarkItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertHyperlinkItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertTableItem1)
        Me.RichEditBarController1.BarItems.Add(Me.EditPageHeaderItem1)
        Me.RichEditBarController1.BarItems.Add(Me.EditPageFooterItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertPageNumberItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertPageCountItem1)
        Me.RichEditBarController1.BarItems.Add(Me.GoToPageHeaderItem1)
        Me.RichEditBarController1.BarItems.Add(Me.GoToPageFooterItem1)
        Me.RichEditBarController1.BarItems.Add(Me.GoToPreviousHeaderFooterItem1)
        Me.RichEditBarController1.BarItems.Add(Me.GoToNextHeaderFooterItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleLinkToPreviousItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleDifferentFirstPageItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleDifferentOddAndEvenPagesItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ClosePageHeaderFooterItem1)
    End Sub
End Class
