<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelCleaningSchedule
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelCleaningSchedule))
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colScheduledWithCleaner = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BackToBack = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnGotoBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTrackChanges = New DevExpress.XtraEditors.DropDownButton()
        Me.popupCleanChanges = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.GridCleans = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCleans = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.cmbCleaner = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lblStart = New DevExpress.XtraEditors.LabelControl()
        Me.dteStart = New DevExpress.XtraEditors.DateEdit()
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit()
        Me.btnRefreshDates = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrintSchedule = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelectReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintCleaningReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCustomReport = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCustomCleaningReport = New DevExpress.XtraEditors.TextEdit()
        Me.GridSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        Me.GridCleaningSchedule = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCleaningSchedule = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.MCPropertyName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GuestName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.DateFrom = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.DateTo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCleanID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CleanerID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridCleaners = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridViewCleaners = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridLookupCleanTypes = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CleanDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CleanComments = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.memoPopup = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageListStatus = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colTimeTaken = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtF2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colNextBookingCategory = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNextBookingArriveDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNextBookingLBC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPreviousBookingCategory = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BSCleans = New System.Windows.Forms.BindingSource(Me.components)
        Me.colCommunity = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.bandBooking = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.bandClean = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.popupCleanChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupCleanChanges.SuspendLayout()
        CType(Me.GridCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.cmbCleaner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtCustomCleaningReport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer1.SuspendLayout()
        CType(Me.GridCleaningSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCleaningSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCleaners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCleaners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookupCleanTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageListStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.Caption = "Status"
        Me.GridColumn5.FieldName = "StatusCode"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 60
        '
        'colScheduledWithCleaner
        '
        Me.colScheduledWithCleaner.Caption = "ScheduledWithCleaner"
        Me.colScheduledWithCleaner.FieldName = "ScheduledWithCleaner"
        Me.colScheduledWithCleaner.Name = "colScheduledWithCleaner"
        Me.colScheduledWithCleaner.OptionsColumn.ShowInCustomizationForm = False
        '
        'BackToBack
        '
        Me.BackToBack.Caption = "B2B"
        Me.BackToBack.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.BackToBack.CustomizationCaption = "Back to Back?"
        Me.BackToBack.FieldName = "BackToBack"
        Me.BackToBack.Name = "BackToBack"
        Me.BackToBack.OptionsColumn.AllowEdit = False
        Me.BackToBack.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.GridSplitContainer1)
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(893, 561)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnGotoBooking)
        Me.PanelControl1.Controls.Add(Me.btnTrackChanges)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.txtCustomCleaningReport)
        Me.PanelControl1.Location = New System.Drawing.Point(4, 498)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(885, 59)
        Me.PanelControl1.TabIndex = 5
        '
        'btnGotoBooking
        '
        Me.btnGotoBooking.Location = New System.Drawing.Point(445, 2)
        Me.btnGotoBooking.Name = "btnGotoBooking"
        Me.btnGotoBooking.Size = New System.Drawing.Size(84, 27)
        Me.btnGotoBooking.TabIndex = 18
        Me.btnGotoBooking.Text = "Go to Booking"
        '
        'btnTrackChanges
        '
        Me.btnTrackChanges.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTrackChanges.DropDownControl = Me.popupCleanChanges
        Me.btnTrackChanges.Image = Global.PelveNex.My.Resources.Resources.AccessControl
        Me.btnTrackChanges.Location = New System.Drawing.Point(445, 29)
        Me.btnTrackChanges.MenuManager = Me.BarManager1
        Me.btnTrackChanges.Name = "btnTrackChanges"
        Me.btnTrackChanges.Size = New System.Drawing.Size(84, 27)
        Me.btnTrackChanges.TabIndex = 17
        Me.btnTrackChanges.Text = "Track"
        '
        'popupCleanChanges
        '
        Me.popupCleanChanges.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupCleanChanges.Controls.Add(Me.GridCleans)
        Me.popupCleanChanges.Location = New System.Drawing.Point(970, 329)
        Me.popupCleanChanges.Name = "popupCleanChanges"
        Me.popupCleanChanges.ShowCloseButton = True
        Me.popupCleanChanges.ShowSizeGrip = True
        Me.popupCleanChanges.Size = New System.Drawing.Size(539, 196)
        Me.popupCleanChanges.TabIndex = 38
        Me.popupCleanChanges.Visible = False
        '
        'GridCleans
        '
        Me.GridCleans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCleans.Location = New System.Drawing.Point(0, 0)
        Me.GridCleans.MainView = Me.GridViewCleans
        Me.GridCleans.Name = "GridCleans"
        Me.GridCleans.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.RepositoryItemDateEdit2})
        Me.GridCleans.Size = New System.Drawing.Size(539, 196)
        Me.GridCleans.TabIndex = 2
        Me.GridCleans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCleans})
        '
        'GridViewCleans
        '
        Me.GridViewCleans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn12})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn5
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "I"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.GridColumn5
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "D"
        Me.GridViewCleans.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridViewCleans.GridControl = Me.GridCleans
        Me.GridViewCleans.Name = "GridViewCleans"
        Me.GridViewCleans.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewCleans.OptionsBehavior.Editable = False
        Me.GridViewCleans.OptionsView.ColumnAutoWidth = False
        Me.GridViewCleans.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCleans.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCleans.OptionsView.ShowAutoFilterRow = True
        Me.GridViewCleans.OptionsView.ShowGroupPanel = False
        Me.GridViewCleans.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Date"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "StatusDate"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 102
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "User"
        Me.GridColumn4.FieldName = "Description"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 94
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Booking ID"
        Me.GridColumn6.FieldName = "BookingID"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 78
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Property"
        Me.GridColumn7.FieldName = "MCPropertyName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 113
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Cleaner"
        Me.GridColumn8.FieldName = "FileAs"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        Me.GridColumn8.Width = 129
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Type"
        Me.GridColumn9.FieldName = "CleanType"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 6
        Me.GridColumn9.Width = 90
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Clean Date"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn11.FieldName = "CleanDate"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 7
        Me.GridColumn11.Width = 95
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Guest"
        Me.GridColumn12.FieldName = "Name"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 8
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1658, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 767)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1658, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 767)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1658, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 767)
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl3.Controls.Add(Me.cmbCleaner)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(278, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(162, 59)
        Me.GroupControl3.TabIndex = 17
        Me.GroupControl3.Text = "Cleaner"
        '
        'cmbCleaner
        '
        Me.cmbCleaner.EditValue = "0"
        Me.cmbCleaner.Location = New System.Drawing.Point(30, 19)
        Me.cmbCleaner.Name = "cmbCleaner"
        Me.cmbCleaner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCleaner.Properties.DisplayMember = "FileAs"
        Me.cmbCleaner.Properties.ValueMember = "ID"
        Me.cmbCleaner.Properties.View = Me.GridLookUpEdit1View
        Me.cmbCleaner.Size = New System.Drawing.Size(122, 20)
        Me.cmbCleaner.TabIndex = 0
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsBehavior.Editable = False
        Me.GridLookUpEdit1View.OptionsCustomization.AllowFilter = False
        Me.GridLookUpEdit1View.OptionsCustomization.AllowGroup = False
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "FileAs"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl2.Controls.Add(Me.lblStart)
        Me.GroupControl2.Controls.Add(Me.dteStart)
        Me.GroupControl2.Controls.Add(Me.dteEnd)
        Me.GroupControl2.Controls.Add(Me.btnRefreshDates)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(278, 59)
        Me.GroupControl2.TabIndex = 16
        Me.GroupControl2.Text = "Dates"
        '
        'lblStart
        '
        Me.lblStart.Location = New System.Drawing.Point(40, 9)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(24, 13)
        Me.lblStart.TabIndex = 9
        Me.lblStart.Text = "Start"
        '
        'dteStart
        '
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(70, 7)
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStart.Size = New System.Drawing.Size(110, 20)
        Me.dteStart.TabIndex = 7
        '
        'dteEnd
        '
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(70, 31)
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEnd.Size = New System.Drawing.Size(110, 20)
        Me.dteEnd.TabIndex = 8
        '
        'btnRefreshDates
        '
        Me.btnRefreshDates.Image = Global.PelveNex.My.Resources.Resources.navRefresh16
        Me.btnRefreshDates.Location = New System.Drawing.Point(186, 31)
        Me.btnRefreshDates.Name = "btnRefreshDates"
        Me.btnRefreshDates.Size = New System.Drawing.Size(76, 20)
        Me.btnRefreshDates.TabIndex = 11
        Me.btnRefreshDates.Text = "Refresh"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(40, 34)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "End"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl1.Controls.Add(Me.btnPrintSchedule)
        Me.GroupControl1.Controls.Add(Me.btnSelectReport)
        Me.GroupControl1.Controls.Add(Me.btnPrintCleaningReport)
        Me.GroupControl1.Controls.Add(Me.btnCustomReport)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.Location = New System.Drawing.Point(673, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(212, 59)
        Me.GroupControl1.TabIndex = 15
        Me.GroupControl1.Text = "Report"
        '
        'btnPrintSchedule
        '
        Me.btnPrintSchedule.Image = Global.PelveNex.My.Resources.Resources.navPrintIcon20px
        Me.btnPrintSchedule.Location = New System.Drawing.Point(116, 0)
        Me.btnPrintSchedule.Name = "btnPrintSchedule"
        Me.btnPrintSchedule.Size = New System.Drawing.Size(88, 30)
        ToolTipTitleItem8.Text = "Quick Print"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "This option produces a quick print of the cleans taken from the listing above. T" & _
    "he format of the print will be as per the layout on this page."
        SuperToolTip3.Items.Add(ToolTipTitleItem8)
        SuperToolTip3.Items.Add(ToolTipItem8)
        Me.btnPrintSchedule.SuperTip = SuperToolTip3
        Me.btnPrintSchedule.TabIndex = 16
        Me.btnPrintSchedule.Text = "Quick Print"
        '
        'btnSelectReport
        '
        Me.btnSelectReport.Location = New System.Drawing.Point(116, 30)
        Me.btnSelectReport.Name = "btnSelectReport"
        Me.btnSelectReport.Size = New System.Drawing.Size(19, 28)
        ToolTipTitleItem9.Text = "Change Default Report"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click here to select the custom report file for all future reports. Leave blank " & _
    "to revert to the default report."
        SuperToolTip4.Items.Add(ToolTipTitleItem9)
        SuperToolTip4.Items.Add(ToolTipItem9)
        Me.btnSelectReport.SuperTip = SuperToolTip4
        Me.btnSelectReport.TabIndex = 15
        Me.btnSelectReport.Text = ">"
        '
        'btnPrintCleaningReport
        '
        Me.btnPrintCleaningReport.Image = Global.PelveNex.My.Resources.Resources.navPrintIcon20px
        Me.btnPrintCleaningReport.Location = New System.Drawing.Point(31, 30)
        Me.btnPrintCleaningReport.Name = "btnPrintCleaningReport"
        Me.btnPrintCleaningReport.Size = New System.Drawing.Size(85, 28)
        ToolTipTitleItem10.Text = "Print Cleaning Report" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "This prints a report in a format suitable for handing to your cleaners. The defau" & _
    "lt report can be customized using the 'Customize Report' button to the left."
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        SuperToolTip5.Items.Add(ToolTipItem10)
        Me.btnPrintCleaningReport.SuperTip = SuperToolTip5
        Me.btnPrintCleaningReport.TabIndex = 14
        Me.btnPrintCleaningReport.Text = "Print"
        '
        'btnCustomReport
        '
        Me.btnCustomReport.Image = Global.PelveNex.My.Resources.Resources.navCustomizeReports16
        Me.btnCustomReport.Location = New System.Drawing.Point(31, 0)
        Me.btnCustomReport.Name = "btnCustomReport"
        Me.btnCustomReport.Size = New System.Drawing.Size(85, 30)
        ToolTipTitleItem4.Text = "Customize Report"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem4)
        SuperToolTip6.Items.Add(ToolTipItem4)
        Me.btnCustomReport.SuperTip = SuperToolTip6
        Me.btnCustomReport.TabIndex = 13
        Me.btnCustomReport.Text = "Customize"
        '
        'txtCustomCleaningReport
        '
        Me.txtCustomCleaningReport.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Global.PelveNex.My.MySettings.Default, "CustomCleaningReport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtCustomCleaningReport.EditValue = Global.PelveNex.My.MySettings.Default.CustomCleaningReport
        Me.txtCustomCleaningReport.Location = New System.Drawing.Point(613, 31)
        Me.txtCustomCleaningReport.Name = "txtCustomCleaningReport"
        Me.txtCustomCleaningReport.Size = New System.Drawing.Size(54, 20)
        Me.txtCustomCleaningReport.TabIndex = 13
        Me.txtCustomCleaningReport.Visible = False
        '
        'GridSplitContainer1
        '
        Me.GridSplitContainer1.Grid = Me.GridCleaningSchedule
        Me.GridSplitContainer1.Location = New System.Drawing.Point(4, 4)
        Me.GridSplitContainer1.Name = "GridSplitContainer1"
        '
        'GridSplitContainer1.Panel1
        '
        Me.GridSplitContainer1.Panel1.Controls.Add(Me.GridCleaningSchedule)
        Me.GridSplitContainer1.Size = New System.Drawing.Size(885, 490)
        Me.GridSplitContainer1.TabIndex = 6
        '
        'GridCleaningSchedule
        '
        Me.GridCleaningSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCleaningSchedule.Location = New System.Drawing.Point(0, 0)
        Me.GridCleaningSchedule.MainView = Me.GridViewCleaningSchedule
        Me.GridCleaningSchedule.Name = "GridCleaningSchedule"
        Me.GridCleaningSchedule.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GridCleaners, Me.RepositoryItemDateEdit1, Me.memoPopup, Me.RepositoryItemCheckEdit1, Me.GridLookupCleanTypes, Me.cmbStatus, Me.RepositoryItemTextEdit1, Me.txtF2})
        Me.GridCleaningSchedule.Size = New System.Drawing.Size(885, 490)
        Me.GridCleaningSchedule.TabIndex = 4
        Me.GridCleaningSchedule.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCleaningSchedule})
        '
        'GridViewCleaningSchedule
        '
        Me.GridViewCleaningSchedule.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand1, Me.bandBooking, Me.bandClean, Me.gridBand2})
        Me.GridViewCleaningSchedule.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.MCPropertyName, Me.colStatus, Me.GuestName, Me.DateFrom, Me.DateTo, Me.CleanDate, Me.CleanerID, Me.CleanComments, Me.BackToBack, Me.BandedGridColumn1, Me.colNextBookingArriveDate, Me.colPreviousBookingCategory, Me.colNextBookingCategory, Me.colScheduledWithCleaner, Me.colCleanID, Me.colTimeTaken, Me.colNextBookingLBC, Me.BandedGridColumn2, Me.colCommunity})
        Me.GridViewCleaningSchedule.CustomizationFormBounds = New System.Drawing.Rectangle(1467, 754, 223, 215)
        StyleFormatCondition4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.LightGray
        StyleFormatCondition4.Appearance.Options.UseFont = True
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.colScheduledWithCleaner
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = CShort(1)
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition3.Expression = "DateDiffDay([CleanDate],[NextBookingArriveDate])=0"
        Me.GridViewCleaningSchedule.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition4, StyleFormatCondition3})
        Me.GridViewCleaningSchedule.GridControl = Me.GridCleaningSchedule
        Me.GridViewCleaningSchedule.Name = "GridViewCleaningSchedule"
        Me.GridViewCleaningSchedule.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewCleaningSchedule.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewCleaningSchedule.OptionsPrint.PrintPreview = True
        Me.GridViewCleaningSchedule.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewCleaningSchedule.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCleaningSchedule.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCleaningSchedule.OptionsView.ShowAutoFilterRow = True
        Me.GridViewCleaningSchedule.OptionsView.ShowPreview = True
        Me.GridViewCleaningSchedule.PreviewFieldName = "CleanComments"
        Me.GridViewCleaningSchedule.PreviewIndent = 50
        Me.GridViewCleaningSchedule.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.CleanDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'MCPropertyName
        '
        Me.MCPropertyName.Caption = "Property"
        Me.MCPropertyName.FieldName = "MCPropertyName"
        Me.MCPropertyName.Name = "MCPropertyName"
        Me.MCPropertyName.OptionsColumn.AllowEdit = False
        Me.MCPropertyName.OptionsColumn.AllowFocus = False
        Me.MCPropertyName.OptionsColumn.ReadOnly = True
        Me.MCPropertyName.Visible = True
        Me.MCPropertyName.Width = 90
        '
        'GuestName
        '
        Me.GuestName.Caption = "Guest"
        Me.GuestName.CustomizationCaption = "Previous Guest Name"
        Me.GuestName.FieldName = "GuestName"
        Me.GuestName.Name = "GuestName"
        Me.GuestName.OptionsColumn.AllowEdit = False
        Me.GuestName.OptionsColumn.AllowFocus = False
        Me.GuestName.OptionsColumn.ReadOnly = True
        Me.GuestName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GuestName.Visible = True
        Me.GuestName.Width = 76
        '
        'DateFrom
        '
        Me.DateFrom.Caption = "Arrive"
        Me.DateFrom.CustomizationCaption = "Previous Booking Arrive"
        Me.DateFrom.DisplayFormat.FormatString = "d"
        Me.DateFrom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateFrom.FieldName = "DateFrom"
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.OptionsColumn.AllowEdit = False
        Me.DateFrom.OptionsColumn.AllowFocus = False
        Me.DateFrom.OptionsColumn.ReadOnly = True
        Me.DateFrom.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Date
        '
        'DateTo
        '
        Me.DateTo.Caption = "Depart"
        Me.DateTo.CustomizationCaption = "Previous Guest Depart"
        Me.DateTo.DisplayFormat.FormatString = "d"
        Me.DateTo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateTo.FieldName = "DateTo"
        Me.DateTo.Name = "DateTo"
        Me.DateTo.OptionsColumn.AllowEdit = False
        Me.DateTo.OptionsColumn.AllowFocus = False
        Me.DateTo.OptionsColumn.ReadOnly = True
        Me.DateTo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Date
        Me.DateTo.Visible = True
        Me.DateTo.Width = 77
        '
        'colCleanID
        '
        Me.colCleanID.Caption = "Clean ID"
        Me.colCleanID.FieldName = "CleanID"
        Me.colCleanID.Name = "colCleanID"
        Me.colCleanID.OptionsColumn.AllowEdit = False
        Me.colCleanID.OptionsColumn.FixedWidth = True
        Me.colCleanID.Visible = True
        Me.colCleanID.Width = 65
        '
        'CleanerID
        '
        Me.CleanerID.Caption = "Cleaner"
        Me.CleanerID.ColumnEdit = Me.GridCleaners
        Me.CleanerID.FieldName = "CleanerID"
        Me.CleanerID.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DisplayText
        Me.CleanerID.Name = "CleanerID"
        Me.CleanerID.Visible = True
        Me.CleanerID.Width = 76
        '
        'GridCleaners
        '
        Me.GridCleaners.AutoHeight = False
        Me.GridCleaners.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridCleaners.DisplayMember = "FileAs"
        Me.GridCleaners.Name = "GridCleaners"
        Me.GridCleaners.NullText = ""
        Me.GridCleaners.ValueMember = "ID"
        Me.GridCleaners.View = Me.GridViewCleaners
        '
        'GridViewCleaners
        '
        Me.GridViewCleaners.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10})
        Me.GridViewCleaners.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewCleaners.Name = "GridViewCleaners"
        Me.GridViewCleaners.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewCleaners.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCleaners.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCleaners.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCleaners.OptionsView.ShowColumnHeaders = False
        Me.GridViewCleaners.OptionsView.ShowGroupPanel = False
        Me.GridViewCleaners.OptionsView.ShowIndicator = False
        Me.GridViewCleaners.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn10, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Cleaner"
        Me.GridColumn10.FieldName = "FileAs"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Type"
        Me.BandedGridColumn1.ColumnEdit = Me.GridLookupCleanTypes
        Me.BandedGridColumn1.CustomizationCaption = "Clean Type"
        Me.BandedGridColumn1.FieldName = "CleanType"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 76
        '
        'GridLookupCleanTypes
        '
        Me.GridLookupCleanTypes.AutoHeight = False
        Me.GridLookupCleanTypes.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookupCleanTypes.DisplayMember = "CleanType"
        Me.GridLookupCleanTypes.Name = "GridLookupCleanTypes"
        Me.GridLookupCleanTypes.ValueMember = "ID"
        Me.GridLookupCleanTypes.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsBehavior.Editable = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "CleanType"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'CleanDate
        '
        Me.CleanDate.Caption = "Clean Date"
        Me.CleanDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.CleanDate.DisplayFormat.FormatString = "d"
        Me.CleanDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CleanDate.FieldName = "CleanDate"
        Me.CleanDate.Name = "CleanDate"
        Me.CleanDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Date
        Me.CleanDate.Visible = True
        Me.CleanDate.Width = 92
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.NullDate = ""
        Me.RepositoryItemDateEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "Clean Cost"
        Me.BandedGridColumn2.DisplayFormat.FormatString = "0.00"
        Me.BandedGridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn2.FieldName = "CleanCost"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.ToolTip = "This is the cost of the clean to the MC (as charged by the Cleaner)"
        '
        'CleanComments
        '
        Me.CleanComments.AppearanceHeader.Options.UseTextOptions = True
        Me.CleanComments.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CleanComments.Caption = "Comments"
        Me.CleanComments.ColumnEdit = Me.memoPopup
        Me.CleanComments.FieldName = "CleanComments"
        Me.CleanComments.Name = "CleanComments"
        Me.CleanComments.Visible = True
        Me.CleanComments.Width = 76
        '
        'memoPopup
        '
        Me.memoPopup.AutoHeight = False
        Me.memoPopup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.memoPopup.Name = "memoPopup"
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.ColumnEdit = Me.cmbStatus
        Me.colStatus.FieldName = "IsComplete"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.Width = 80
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
        'colTimeTaken
        '
        Me.colTimeTaken.AppearanceCell.Options.UseTextOptions = True
        Me.colTimeTaken.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTimeTaken.AppearanceHeader.Options.UseTextOptions = True
        Me.colTimeTaken.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTimeTaken.Caption = "Time Taken"
        Me.colTimeTaken.ColumnEdit = Me.txtF2
        Me.colTimeTaken.DisplayFormat.FormatString = "#.##"
        Me.colTimeTaken.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTimeTaken.FieldName = "WOTimeTaken"
        Me.colTimeTaken.Name = "colTimeTaken"
        Me.colTimeTaken.Visible = True
        '
        'txtF2
        '
        Me.txtF2.AutoHeight = False
        Me.txtF2.Mask.EditMask = "F2"
        Me.txtF2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtF2.Name = "txtF2"
        '
        'colNextBookingCategory
        '
        Me.colNextBookingCategory.Caption = "Category"
        Me.colNextBookingCategory.CustomizationCaption = "Next Booking Category"
        Me.colNextBookingCategory.FieldName = "NextBookingCategory"
        Me.colNextBookingCategory.Name = "colNextBookingCategory"
        Me.colNextBookingCategory.OptionsColumn.AllowEdit = False
        Me.colNextBookingCategory.OptionsColumn.ReadOnly = True
        Me.colNextBookingCategory.Visible = True
        Me.colNextBookingCategory.Width = 92
        '
        'colNextBookingArriveDate
        '
        Me.colNextBookingArriveDate.Caption = "Next Arrival"
        Me.colNextBookingArriveDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colNextBookingArriveDate.CustomizationCaption = "Next Booking Arrive Date"
        Me.colNextBookingArriveDate.FieldName = "NextBookingArriveDate"
        Me.colNextBookingArriveDate.Name = "colNextBookingArriveDate"
        Me.colNextBookingArriveDate.OptionsColumn.AllowEdit = False
        Me.colNextBookingArriveDate.OptionsColumn.ReadOnly = True
        Me.colNextBookingArriveDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Date
        Me.colNextBookingArriveDate.Visible = True
        Me.colNextBookingArriveDate.Width = 99
        '
        'colNextBookingLBC
        '
        Me.colNextBookingLBC.Caption = "Lock Box Code"
        Me.colNextBookingLBC.FieldName = "NextBookingLBC"
        Me.colNextBookingLBC.Name = "colNextBookingLBC"
        Me.colNextBookingLBC.OptionsColumn.AllowEdit = False
        Me.colNextBookingLBC.OptionsColumn.AllowFocus = False
        Me.colNextBookingLBC.Visible = True
        Me.colNextBookingLBC.Width = 87
        '
        'colPreviousBookingCategory
        '
        Me.colPreviousBookingCategory.Caption = "Category"
        Me.colPreviousBookingCategory.CustomizationCaption = "Previous Booking Category"
        Me.colPreviousBookingCategory.FieldName = "PreviousBookingCategory"
        Me.colPreviousBookingCategory.Name = "colPreviousBookingCategory"
        Me.colPreviousBookingCategory.OptionsColumn.AllowEdit = False
        Me.colPreviousBookingCategory.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.NullText = "<null>"
        Me.RepositoryItemTextEdit1.NullValuePrompt = "<null>"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(893, 561)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridSplitContainer1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(889, 494)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 494)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 63)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 63)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(889, 63)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'colCommunity
        '
        Me.colCommunity.Caption = "Community"
        Me.colCommunity.FieldName = "Community"
        Me.colCommunity.Name = "colCommunity"
        Me.colCommunity.OptionsColumn.AllowEdit = False
        Me.colCommunity.OptionsColumn.AllowFocus = False
        Me.colCommunity.Width = 89
        '
        'gridBand1
        '
        Me.gridBand1.Caption = "Property"
        Me.gridBand1.Columns.Add(Me.MCPropertyName)
        Me.gridBand1.Columns.Add(Me.colCommunity)
        Me.gridBand1.MinWidth = 20
        Me.gridBand1.Name = "gridBand1"
        Me.gridBand1.VisibleIndex = 0
        Me.gridBand1.Width = 90
        '
        'bandBooking
        '
        Me.bandBooking.Caption = "Previous Booking"
        Me.bandBooking.Columns.Add(Me.GuestName)
        Me.bandBooking.Columns.Add(Me.DateFrom)
        Me.bandBooking.Columns.Add(Me.DateTo)
        Me.bandBooking.Columns.Add(Me.colScheduledWithCleaner)
        Me.bandBooking.MinWidth = 20
        Me.bandBooking.Name = "bandBooking"
        Me.bandBooking.VisibleIndex = 1
        Me.bandBooking.Width = 153
        '
        'bandClean
        '
        Me.bandClean.Caption = "Clean"
        Me.bandClean.Columns.Add(Me.colCleanID)
        Me.bandClean.Columns.Add(Me.CleanerID)
        Me.bandClean.Columns.Add(Me.BandedGridColumn1)
        Me.bandClean.Columns.Add(Me.CleanDate)
        Me.bandClean.Columns.Add(Me.BandedGridColumn2)
        Me.bandClean.Columns.Add(Me.CleanComments)
        Me.bandClean.Columns.Add(Me.colStatus)
        Me.bandClean.Columns.Add(Me.colTimeTaken)
        Me.bandClean.MinWidth = 20
        Me.bandClean.Name = "bandClean"
        Me.bandClean.VisibleIndex = 2
        Me.bandClean.Width = 540
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "Next Booking"
        Me.gridBand2.Columns.Add(Me.colNextBookingCategory)
        Me.gridBand2.Columns.Add(Me.colNextBookingArriveDate)
        Me.gridBand2.Columns.Add(Me.colNextBookingLBC)
        Me.gridBand2.MinWidth = 20
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 3
        Me.gridBand2.Width = 278
        '
        'PanelCleaningSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupCleanChanges)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelCleaningSchedule"
        Me.Size = New System.Drawing.Size(1658, 767)
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.popupCleanChanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupCleanChanges.ResumeLayout(False)
        CType(Me.GridCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.cmbCleaner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtCustomCleaningReport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer1.ResumeLayout(False)
        CType(Me.GridCleaningSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCleaningSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCleaners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCleaners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookupCleanTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoPopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageListStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridCleaningSchedule As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSCleans As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewCleaningSchedule As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents MCPropertyName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GuestName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents DateFrom As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents DateTo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CleanerID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CleanDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridCleaners As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridViewCleaners As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents CleanComments As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents memoPopup As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents btnRefreshDates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCustomCleaningReport As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnPrintSchedule As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintCleaningReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCustomReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbCleaner As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BackToBack As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridLookupCleanTypes As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNextBookingArriveDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPreviousBookingCategory As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNextBookingCategory As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colScheduledWithCleaner As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnTrackChanges As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupCleanChanges As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents GridCleans As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCleans As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleanID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageListStatus As DevExpress.Utils.ImageCollection
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colTimeTaken As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtF2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNextBookingLBC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents btnGotoBooking As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colCommunity As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bandBooking As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bandClean As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand

End Class
