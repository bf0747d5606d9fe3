<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelSavedQuotes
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelSavedQuotes))
        Me.BSSavedQuotes = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.txtQuoteRef = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit()
        Me.dteStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.gridSavedQuotes = New DevExpress.XtraGrid.GridControl()
        Me.gridviewSavedQuotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestTelephone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuoteDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colArrivalDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepartureDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoolHeat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colQuoteType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleGridQuoteType = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.BSQuoteTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuotedPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.btnAddQuoteAsBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.txtArrivalDate = New DevExpress.XtraEditors.TextEdit()
        Me.txtDepartureDate = New DevExpress.XtraEditors.TextEdit()
        Me.lblNights = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblQuoteReference = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblGuestName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tabSavedQuotes = New DevExpress.XtraTab.XtraTabControl()
        Me.tbQuotes = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlQuotes = New DevExpress.XtraGrid.GridControl()
        Me.BSQuotes = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewQuotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemGridLookUpEditQuoteType = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbQuoteDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.txtEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.tbFilterSearch = New DevExpress.XtraTab.XtraTabPage()
        Me.tbSavedQuotes = New DevExpress.XtraTab.XtraTabPage()
        Me.tbQuoteTypes = New DevExpress.XtraTab.XtraTabPage()
        Me.grpControls = New DevExpress.XtraEditors.GroupControl()
        Me.btnEditQuoteType = New DevExpress.XtraEditors.DropDownButton()
        Me.popupEditQuoteType = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnConfirmEditQuoteType = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEditQuoteType = New DevExpress.XtraEditors.TextEdit()
        Me.btnAddQuoteType = New DevExpress.XtraEditors.DropDownButton()
        Me.popupQuoteType = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnConfirmAddQuoteType = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewQuoteType = New DevExpress.XtraEditors.TextEdit()
        Me.btnDeleteQuoteType = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlQuoteTypes = New DevExpress.XtraGrid.GridControl()
        Me.GridViewQuoteTypes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colQuoteTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuoteType2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbQuoteToBookingHTML = New DevExpress.XtraTab.XtraTabPage()
        Me.HTML1 = New PelveNex.PanelHTMLEditor()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblGuestNameToken = New DevExpress.XtraEditors.LabelControl()
        Me.lblPropertyNameToken = New DevExpress.XtraEditors.LabelControl()
        Me.lblArrivalDateToken = New DevExpress.XtraEditors.LabelControl()
        Me.lblBookingGrandTotalToken = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmountToPayToken = New DevExpress.XtraEditors.LabelControl()
        Me.lblDepartureDateToken = New DevExpress.XtraEditors.LabelControl()
        Me.lblBookingIDToken = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BSSavedQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSavedQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridviewSavedQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleGridQuoteType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSQuoteTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArrivalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartureDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSavedQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSavedQuotes.SuspendLayout()
        Me.tbQuotes.SuspendLayout()
        CType(Me.GridControlQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEditQuoteType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbQuoteDetails.SuspendLayout()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFilterSearch.SuspendLayout()
        Me.tbSavedQuotes.SuspendLayout()
        Me.tbQuoteTypes.SuspendLayout()
        CType(Me.grpControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControls.SuspendLayout()
        CType(Me.popupEditQuoteType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEditQuoteType.SuspendLayout()
        CType(Me.txtEditQuoteType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupQuoteType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupQuoteType.SuspendLayout()
        CType(Me.txtNewQuoteType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlQuoteTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewQuoteTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbQuoteToBookingHTML.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BSSavedQuotes
        '
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.navRefresh16
        Me.btnRefresh.Location = New System.Drawing.Point(392, 42)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(69, 25)
        Me.btnRefresh.TabIndex = 8
        Me.btnRefresh.Text = "Refresh"
        '
        'txtQuoteRef
        '
        Me.txtQuoteRef.EditValue = ""
        Me.txtQuoteRef.Location = New System.Drawing.Point(287, 44)
        Me.txtQuoteRef.Name = "txtQuoteRef"
        Me.txtQuoteRef.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuoteRef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQuoteRef.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtQuoteRef.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtQuoteRef.Size = New System.Drawing.Size(73, 20)
        ToolTipTitleItem1.Text = "Search for Quote Reference"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtQuoteRef.SuperTip = SuperToolTip1
        Me.txtQuoteRef.TabIndex = 7
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(219, 47)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl16.TabIndex = 6
        Me.LabelControl16.Text = "Quote Ref"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(219, 23)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(142, 13)
        Me.LabelControl15.TabIndex = 5
        Me.LabelControl15.Text = "Search for specific Quote Ref"
        '
        'dteEnd
        '
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(57, 67)
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEnd.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteEnd.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteEnd.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteEnd.Size = New System.Drawing.Size(129, 20)
        Me.dteEnd.TabIndex = 4
        '
        'dteStart
        '
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(57, 43)
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStart.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteStart.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteStart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteStart.Size = New System.Drawing.Size(129, 20)
        Me.dteStart.TabIndex = 3
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(16, 70)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl13.TabIndex = 2
        Me.LabelControl13.Text = "End"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(16, 46)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "Start"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(16, 23)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Quotes made between"
        '
        'gridSavedQuotes
        '
        Me.gridSavedQuotes.DataSource = Me.BSSavedQuotes
        Me.gridSavedQuotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSavedQuotes.Location = New System.Drawing.Point(0, 0)
        Me.gridSavedQuotes.MainView = Me.gridviewSavedQuotes
        Me.gridSavedQuotes.Name = "gridSavedQuotes"
        Me.gridSavedQuotes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemTextEdit2, Me.gleGridQuoteType})
        Me.gridSavedQuotes.Size = New System.Drawing.Size(935, 543)
        Me.gridSavedQuotes.TabIndex = 1
        Me.gridSavedQuotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridviewSavedQuotes})
        '
        'gridviewSavedQuotes
        '
        Me.gridviewSavedQuotes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colMCPropertyName, Me.colPropertyID, Me.colGuestName, Me.colGuestTelephone, Me.colGuestEmail, Me.colQuoteDate, Me.colArrivalDate, Me.colDepartureDate, Me.colPoolHeat, Me.colQuoteType, Me.colUserID, Me.colQuotedPrice})
        Me.gridviewSavedQuotes.GridControl = Me.gridSavedQuotes
        Me.gridviewSavedQuotes.Name = "gridviewSavedQuotes"
        Me.gridviewSavedQuotes.OptionsBehavior.AutoExpandAllGroups = True
        Me.gridviewSavedQuotes.OptionsBehavior.Editable = False
        Me.gridviewSavedQuotes.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridviewSavedQuotes.OptionsView.EnableAppearanceEvenRow = True
        Me.gridviewSavedQuotes.OptionsView.EnableAppearanceOddRow = True
        Me.gridviewSavedQuotes.OptionsView.ShowAutoFilterRow = True
        Me.gridviewSavedQuotes.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gridviewSavedQuotes.OptionsView.ShowGroupedColumns = True
        Me.gridviewSavedQuotes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colID, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colID
        '
        Me.colID.Caption = "Quote Ref"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.FixedWidth = True
        Me.colID.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 85
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.MinWidth = 110
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 1
        Me.colMCPropertyName.Width = 125
        '
        'colPropertyID
        '
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        '
        'colGuestName
        '
        Me.colGuestName.Caption = "Name"
        Me.colGuestName.FieldName = "GuestName"
        Me.colGuestName.MinWidth = 80
        Me.colGuestName.Name = "colGuestName"
        Me.colGuestName.OptionsColumn.AllowEdit = False
        Me.colGuestName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colGuestName.Visible = True
        Me.colGuestName.VisibleIndex = 2
        Me.colGuestName.Width = 113
        '
        'colGuestTelephone
        '
        Me.colGuestTelephone.FieldName = "GuestTelephone"
        Me.colGuestTelephone.Name = "colGuestTelephone"
        Me.colGuestTelephone.OptionsColumn.AllowEdit = False
        '
        'colGuestEmail
        '
        Me.colGuestEmail.FieldName = "GuestEmail"
        Me.colGuestEmail.Name = "colGuestEmail"
        Me.colGuestEmail.OptionsColumn.AllowEdit = False
        Me.colGuestEmail.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'colQuoteDate
        '
        Me.colQuoteDate.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colQuoteDate.FieldName = "QuoteDate"
        Me.colQuoteDate.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colQuoteDate.MinWidth = 100
        Me.colQuoteDate.Name = "colQuoteDate"
        Me.colQuoteDate.OptionsColumn.AllowEdit = False
        Me.colQuoteDate.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colQuoteDate.Visible = True
        Me.colQuoteDate.VisibleIndex = 3
        Me.colQuoteDate.Width = 113
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colArrivalDate
        '
        Me.colArrivalDate.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colArrivalDate.FieldName = "ArrivalDate"
        Me.colArrivalDate.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colArrivalDate.MinWidth = 100
        Me.colArrivalDate.Name = "colArrivalDate"
        Me.colArrivalDate.OptionsColumn.AllowEdit = False
        Me.colArrivalDate.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colArrivalDate.Visible = True
        Me.colArrivalDate.VisibleIndex = 4
        Me.colArrivalDate.Width = 113
        '
        'colDepartureDate
        '
        Me.colDepartureDate.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colDepartureDate.FieldName = "DepartureDate"
        Me.colDepartureDate.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colDepartureDate.MinWidth = 100
        Me.colDepartureDate.Name = "colDepartureDate"
        Me.colDepartureDate.OptionsColumn.AllowEdit = False
        Me.colDepartureDate.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colDepartureDate.Visible = True
        Me.colDepartureDate.VisibleIndex = 5
        Me.colDepartureDate.Width = 113
        '
        'colPoolHeat
        '
        Me.colPoolHeat.AppearanceHeader.Options.UseTextOptions = True
        Me.colPoolHeat.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPoolHeat.Caption = "PH"
        Me.colPoolHeat.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colPoolHeat.FieldName = "PoolHeat"
        Me.colPoolHeat.Name = "colPoolHeat"
        Me.colPoolHeat.OptionsColumn.AllowEdit = False
        Me.colPoolHeat.Visible = True
        Me.colPoolHeat.VisibleIndex = 6
        Me.colPoolHeat.Width = 44
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'colQuoteType
        '
        Me.colQuoteType.ColumnEdit = Me.gleGridQuoteType
        Me.colQuoteType.FieldName = "QuoteType"
        Me.colQuoteType.Name = "colQuoteType"
        Me.colQuoteType.OptionsColumn.AllowEdit = False
        Me.colQuoteType.Visible = True
        Me.colQuoteType.VisibleIndex = 8
        '
        'gleGridQuoteType
        '
        Me.gleGridQuoteType.AutoHeight = False
        Me.gleGridQuoteType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleGridQuoteType.DataSource = Me.BSQuoteTypes
        Me.gleGridQuoteType.DisplayMember = "QuoteType"
        Me.gleGridQuoteType.Name = "gleGridQuoteType"
        Me.gleGridQuoteType.ValueMember = "ID"
        Me.gleGridQuoteType.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Quote Type"
        Me.GridColumn3.FieldName = "QuoteType"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'colUserID
        '
        Me.colUserID.FieldName = "UserID"
        Me.colUserID.Name = "colUserID"
        Me.colUserID.OptionsColumn.AllowEdit = False
        Me.colUserID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colQuotedPrice
        '
        Me.colQuotedPrice.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.colQuotedPrice.FieldName = "QuotedPrice"
        Me.colQuotedPrice.Name = "colQuotedPrice"
        Me.colQuotedPrice.Visible = True
        Me.colQuotedPrice.VisibleIndex = 7
        Me.colQuotedPrice.Width = 116
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatString = "#.00"
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'btnAddQuoteAsBooking
        '
        Me.btnAddQuoteAsBooking.Appearance.Options.UseTextOptions = True
        Me.btnAddQuoteAsBooking.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAddQuoteAsBooking.Enabled = False
        Me.btnAddQuoteAsBooking.Image = My.Resources.Resources.navTotalBookingSummary
        Me.btnAddQuoteAsBooking.Location = New System.Drawing.Point(640, 34)
        Me.btnAddQuoteAsBooking.Name = "btnAddQuoteAsBooking"
        Me.btnAddQuoteAsBooking.Size = New System.Drawing.Size(105, 39)
        Me.btnAddQuoteAsBooking.TabIndex = 9
        Me.btnAddQuoteAsBooking.Text = "Total Quote Summary"
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Options.UseTextOptions = True
        Me.btnDelete.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnDelete.Image = My.Resources.Resources.navCancel16
        Me.btnDelete.Location = New System.Drawing.Point(548, 34)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(77, 40)
        Me.btnDelete.TabIndex = 32
        Me.btnDelete.Text = "Delete Quote"
        '
        'txtArrivalDate
        '
        Me.txtArrivalDate.Location = New System.Drawing.Point(119, 38)
        Me.txtArrivalDate.Name = "txtArrivalDate"
        Me.txtArrivalDate.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.txtArrivalDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtArrivalDate.Properties.ReadOnly = True
        Me.txtArrivalDate.Size = New System.Drawing.Size(115, 20)
        Me.txtArrivalDate.TabIndex = 25
        '
        'txtDepartureDate
        '
        Me.txtDepartureDate.Location = New System.Drawing.Point(119, 60)
        Me.txtDepartureDate.Name = "txtDepartureDate"
        Me.txtDepartureDate.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.txtDepartureDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtDepartureDate.Properties.ReadOnly = True
        Me.txtDepartureDate.Size = New System.Drawing.Size(115, 20)
        Me.txtDepartureDate.TabIndex = 24
        '
        'lblNights
        '
        Me.lblNights.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNights.Location = New System.Drawing.Point(119, 83)
        Me.lblNights.Name = "lblNights"
        Me.lblNights.Size = New System.Drawing.Size(5, 13)
        Me.lblNights.TabIndex = 21
        Me.lblNights.Text = "-"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(15, 81)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(88, 15)
        Me.LabelControl14.TabIndex = 18
        Me.LabelControl14.Text = "Nights"
        '
        'lblQuoteReference
        '
        Me.lblQuoteReference.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQuoteReference.Location = New System.Drawing.Point(128, 20)
        Me.lblQuoteReference.Name = "lblQuoteReference"
        Me.lblQuoteReference.Size = New System.Drawing.Size(5, 13)
        Me.lblQuoteReference.TabIndex = 14
        Me.lblQuoteReference.Text = "-"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(249, 60)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl9.TabIndex = 12
        Me.LabelControl9.Text = "Telephone"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(249, 40)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(77, 14)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "Email Address"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Quote Reference"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(15, 60)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(88, 15)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Depart Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(15, 41)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Arrive Date"
        '
        'lblGuestName
        '
        Me.lblGuestName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGuestName.Location = New System.Drawing.Point(346, 18)
        Me.lblGuestName.Name = "lblGuestName"
        Me.lblGuestName.Size = New System.Drawing.Size(5, 13)
        Me.lblGuestName.TabIndex = 2
        Me.lblGuestName.Text = "-"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(249, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Guest name"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1327, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 797)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1327, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 797)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1327, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 797)
        '
        'tabSavedQuotes
        '
        Me.tabSavedQuotes.Location = New System.Drawing.Point(18, 16)
        Me.tabSavedQuotes.Name = "tabSavedQuotes"
        Me.tabSavedQuotes.SelectedTabPage = Me.tbQuotes
        Me.tabSavedQuotes.Size = New System.Drawing.Size(941, 574)
        Me.tabSavedQuotes.TabIndex = 11
        Me.tabSavedQuotes.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbQuotes, Me.tbSavedQuotes, Me.tbQuoteTypes, Me.tbQuoteToBookingHTML})
        '
        'tbQuotes
        '
        Me.tbQuotes.Controls.Add(Me.GridControlQuotes)
        Me.tbQuotes.Controls.Add(Me.XtraTabControl1)
        Me.tbQuotes.Image = CType(resources.GetObject("tbQuotes.Image"), System.Drawing.Image)
        Me.tbQuotes.Name = "tbQuotes"
        Me.tbQuotes.Size = New System.Drawing.Size(935, 543)
        Me.tbQuotes.Text = "Saved Quotes"
        '
        'GridControlQuotes
        '
        Me.GridControlQuotes.DataSource = Me.BSQuotes
        Me.GridControlQuotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlQuotes.Location = New System.Drawing.Point(0, 0)
        Me.GridControlQuotes.MainView = Me.GridViewQuotes
        Me.GridControlQuotes.MenuManager = Me.BarManager1
        Me.GridControlQuotes.Name = "GridControlQuotes"
        Me.GridControlQuotes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemGridLookUpEditQuoteType})
        Me.GridControlQuotes.Size = New System.Drawing.Size(935, 407)
        Me.GridControlQuotes.TabIndex = 0
        Me.GridControlQuotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewQuotes})
        '
        'GridViewQuotes
        '
        Me.GridViewQuotes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11})
        Me.GridViewQuotes.GridControl = Me.GridControlQuotes
        Me.GridViewQuotes.Name = "GridViewQuotes"
        Me.GridViewQuotes.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewQuotes.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewQuotes.OptionsView.ShowAutoFilterRow = True
        Me.GridViewQuotes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn2.Caption = "Quote ID"
        Me.GridColumn2.FieldName = "ID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 70
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Quote Date"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn4.FieldName = "DateAdded"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 70
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Property"
        Me.GridColumn5.FieldName = "MCPropertyName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.OptionsColumn.FixedWidth = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 100
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Arrive"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn6.FieldName = "DateFrom"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.FixedWidth = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 70
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Depart"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn7.FieldName = "DateTo"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.FixedWidth = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 70
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Name"
        Me.GridColumn8.FieldName = "Name"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        Me.GridColumn8.Width = 368
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Quote Type"
        Me.GridColumn9.ColumnEdit = Me.RepositoryItemGridLookUpEditQuoteType
        Me.GridColumn9.FieldName = "QuoteType"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.FixedWidth = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 6
        Me.GridColumn9.Width = 100
        '
        'RepositoryItemGridLookUpEditQuoteType
        '
        Me.RepositoryItemGridLookUpEditQuoteType.AutoHeight = False
        Me.RepositoryItemGridLookUpEditQuoteType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEditQuoteType.DataSource = Me.BSQuoteTypes
        Me.RepositoryItemGridLookUpEditQuoteType.DisplayMember = "QuoteType"
        Me.RepositoryItemGridLookUpEditQuoteType.Name = "RepositoryItemGridLookUpEditQuoteType"
        Me.RepositoryItemGridLookUpEditQuoteType.NullText = "Not Specified"
        Me.RepositoryItemGridLookUpEditQuoteType.ValueMember = "ID"
        Me.RepositoryItemGridLookUpEditQuoteType.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Quote Type"
        Me.GridColumn10.FieldName = "QuoteType"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn11.Caption = "Total"
        Me.GridColumn11.DisplayFormat.FormatString = "0.00"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "TotalPriceCurrency1"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 7
        Me.GridColumn11.Width = 70
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 407)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbQuoteDetails
        Me.XtraTabControl1.Size = New System.Drawing.Size(935, 136)
        Me.XtraTabControl1.TabIndex = 10
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbQuoteDetails, Me.tbFilterSearch})
        '
        'tbQuoteDetails
        '
        Me.tbQuoteDetails.Controls.Add(Me.txtEmailAddress)
        Me.tbQuoteDetails.Controls.Add(Me.txtTelephone)
        Me.tbQuoteDetails.Controls.Add(Me.btnAddQuoteAsBooking)
        Me.tbQuoteDetails.Controls.Add(Me.LabelControl5)
        Me.tbQuoteDetails.Controls.Add(Me.btnDelete)
        Me.tbQuoteDetails.Controls.Add(Me.LabelControl1)
        Me.tbQuoteDetails.Controls.Add(Me.lblGuestName)
        Me.tbQuoteDetails.Controls.Add(Me.txtArrivalDate)
        Me.tbQuoteDetails.Controls.Add(Me.txtDepartureDate)
        Me.tbQuoteDetails.Controls.Add(Me.LabelControl3)
        Me.tbQuoteDetails.Controls.Add(Me.LabelControl4)
        Me.tbQuoteDetails.Controls.Add(Me.lblNights)
        Me.tbQuoteDetails.Controls.Add(Me.LabelControl14)
        Me.tbQuoteDetails.Controls.Add(Me.LabelControl8)
        Me.tbQuoteDetails.Controls.Add(Me.lblQuoteReference)
        Me.tbQuoteDetails.Controls.Add(Me.LabelControl9)
        Me.tbQuoteDetails.Image = CType(resources.GetObject("tbQuoteDetails.Image"), System.Drawing.Image)
        Me.tbQuoteDetails.Name = "tbQuoteDetails"
        Me.tbQuoteDetails.Size = New System.Drawing.Size(929, 105)
        Me.tbQuoteDetails.Text = "Quote Details"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(346, 36)
        Me.txtEmailAddress.MenuManager = Me.BarManager1
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Properties.MaxLength = 50
        Me.txtEmailAddress.Size = New System.Drawing.Size(185, 20)
        Me.txtEmailAddress.TabIndex = 34
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(346, 58)
        Me.txtTelephone.MenuManager = Me.BarManager1
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Properties.MaxLength = 35
        Me.txtTelephone.Size = New System.Drawing.Size(126, 20)
        Me.txtTelephone.TabIndex = 33
        '
        'tbFilterSearch
        '
        Me.tbFilterSearch.Controls.Add(Me.LabelControl11)
        Me.tbFilterSearch.Controls.Add(Me.dteEnd)
        Me.tbFilterSearch.Controls.Add(Me.btnRefresh)
        Me.tbFilterSearch.Controls.Add(Me.dteStart)
        Me.tbFilterSearch.Controls.Add(Me.LabelControl15)
        Me.tbFilterSearch.Controls.Add(Me.txtQuoteRef)
        Me.tbFilterSearch.Controls.Add(Me.LabelControl13)
        Me.tbFilterSearch.Controls.Add(Me.LabelControl12)
        Me.tbFilterSearch.Controls.Add(Me.LabelControl16)
        Me.tbFilterSearch.Image = CType(resources.GetObject("tbFilterSearch.Image"), System.Drawing.Image)
        Me.tbFilterSearch.Name = "tbFilterSearch"
        Me.tbFilterSearch.Size = New System.Drawing.Size(929, 105)
        Me.tbFilterSearch.Text = "Filter / Search"
        '
        'tbSavedQuotes
        '
        Me.tbSavedQuotes.Controls.Add(Me.gridSavedQuotes)
        Me.tbSavedQuotes.Image = CType(resources.GetObject("tbSavedQuotes.Image"), System.Drawing.Image)
        Me.tbSavedQuotes.Name = "tbSavedQuotes"
        Me.tbSavedQuotes.Size = New System.Drawing.Size(935, 543)
        Me.tbSavedQuotes.Text = "Archived Quotes"
        '
        'tbQuoteTypes
        '
        Me.tbQuoteTypes.Controls.Add(Me.grpControls)
        Me.tbQuoteTypes.Controls.Add(Me.GridControlQuoteTypes)
        Me.tbQuoteTypes.Image = CType(resources.GetObject("tbQuoteTypes.Image"), System.Drawing.Image)
        Me.tbQuoteTypes.Name = "tbQuoteTypes"
        Me.tbQuoteTypes.Size = New System.Drawing.Size(935, 543)
        Me.tbQuoteTypes.Text = "Configure Quote Types"
        '
        'grpControls
        '
        Me.grpControls.CaptionImage = My.Resources.Resources.navQuote16
        Me.grpControls.Controls.Add(Me.btnEditQuoteType)
        Me.grpControls.Controls.Add(Me.btnAddQuoteType)
        Me.grpControls.Controls.Add(Me.btnDeleteQuoteType)
        Me.grpControls.Location = New System.Drawing.Point(318, 0)
        Me.grpControls.Name = "grpControls"
        Me.grpControls.Size = New System.Drawing.Size(109, 158)
        Me.grpControls.TabIndex = 1
        Me.grpControls.Text = "Edit"
        '
        'btnEditQuoteType
        '
        Me.btnEditQuoteType.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnEditQuoteType.DropDownControl = Me.popupEditQuoteType
        Me.btnEditQuoteType.Image = My.Resources.Resources.navImageSettings16
        Me.btnEditQuoteType.Location = New System.Drawing.Point(15, 73)
        Me.btnEditQuoteType.MenuManager = Me.BarManager1
        Me.btnEditQuoteType.Name = "btnEditQuoteType"
        Me.btnEditQuoteType.Size = New System.Drawing.Size(76, 27)
        Me.btnEditQuoteType.TabIndex = 4
        Me.btnEditQuoteType.Text = "Edit"
        '
        'popupEditQuoteType
        '
        Me.popupEditQuoteType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEditQuoteType.Controls.Add(Me.btnConfirmEditQuoteType)
        Me.popupEditQuoteType.Controls.Add(Me.LabelControl18)
        Me.popupEditQuoteType.Controls.Add(Me.txtEditQuoteType)
        Me.popupEditQuoteType.Location = New System.Drawing.Point(975, 263)
        Me.popupEditQuoteType.Manager = Me.BarManager1
        Me.popupEditQuoteType.Name = "popupEditQuoteType"
        Me.popupEditQuoteType.ShowCloseButton = True
        Me.popupEditQuoteType.Size = New System.Drawing.Size(249, 112)
        Me.popupEditQuoteType.TabIndex = 17
        Me.popupEditQuoteType.Visible = False
        '
        'btnConfirmEditQuoteType
        '
        Me.btnConfirmEditQuoteType.Image = My.Resources.Resources.navImageSettings16
        Me.btnConfirmEditQuoteType.Location = New System.Drawing.Point(156, 71)
        Me.btnConfirmEditQuoteType.Name = "btnConfirmEditQuoteType"
        Me.btnConfirmEditQuoteType.Size = New System.Drawing.Size(79, 23)
        Me.btnConfirmEditQuoteType.TabIndex = 2
        Me.btnConfirmEditQuoteType.Text = "Save"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(10, 16)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl18.TabIndex = 1
        Me.LabelControl18.Text = "Quote Type"
        '
        'txtEditQuoteType
        '
        Me.txtEditQuoteType.Location = New System.Drawing.Point(10, 35)
        Me.txtEditQuoteType.MenuManager = Me.BarManager1
        Me.txtEditQuoteType.Name = "txtEditQuoteType"
        Me.txtEditQuoteType.Properties.MaxLength = 50
        Me.txtEditQuoteType.Size = New System.Drawing.Size(226, 20)
        Me.txtEditQuoteType.TabIndex = 0
        '
        'btnAddQuoteType
        '
        Me.btnAddQuoteType.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnAddQuoteType.DropDownControl = Me.popupQuoteType
        Me.btnAddQuoteType.Image = My.Resources.Resources.navAddBatch16
        Me.btnAddQuoteType.Location = New System.Drawing.Point(15, 38)
        Me.btnAddQuoteType.MenuManager = Me.BarManager1
        Me.btnAddQuoteType.Name = "btnAddQuoteType"
        Me.btnAddQuoteType.Size = New System.Drawing.Size(76, 27)
        Me.btnAddQuoteType.TabIndex = 3
        Me.btnAddQuoteType.Text = "Add"
        '
        'popupQuoteType
        '
        Me.popupQuoteType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupQuoteType.Controls.Add(Me.btnConfirmAddQuoteType)
        Me.popupQuoteType.Controls.Add(Me.LabelControl17)
        Me.popupQuoteType.Controls.Add(Me.txtNewQuoteType)
        Me.popupQuoteType.Location = New System.Drawing.Point(975, 108)
        Me.popupQuoteType.Manager = Me.BarManager1
        Me.popupQuoteType.Name = "popupQuoteType"
        Me.popupQuoteType.ShowCloseButton = True
        Me.popupQuoteType.Size = New System.Drawing.Size(249, 112)
        Me.popupQuoteType.TabIndex = 16
        Me.popupQuoteType.Visible = False
        '
        'btnConfirmAddQuoteType
        '
        Me.btnConfirmAddQuoteType.Image = My.Resources.Resources.navAddBatch16
        Me.btnConfirmAddQuoteType.Location = New System.Drawing.Point(156, 71)
        Me.btnConfirmAddQuoteType.Name = "btnConfirmAddQuoteType"
        Me.btnConfirmAddQuoteType.Size = New System.Drawing.Size(79, 23)
        Me.btnConfirmAddQuoteType.TabIndex = 2
        Me.btnConfirmAddQuoteType.Text = "Add"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(10, 16)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl17.TabIndex = 1
        Me.LabelControl17.Text = "Quote Type"
        '
        'txtNewQuoteType
        '
        Me.txtNewQuoteType.Location = New System.Drawing.Point(10, 35)
        Me.txtNewQuoteType.MenuManager = Me.BarManager1
        Me.txtNewQuoteType.Name = "txtNewQuoteType"
        Me.txtNewQuoteType.Properties.MaxLength = 50
        Me.txtNewQuoteType.Size = New System.Drawing.Size(226, 20)
        Me.txtNewQuoteType.TabIndex = 0
        '
        'btnDeleteQuoteType
        '
        Me.btnDeleteQuoteType.Image = My.Resources.Resources.navDeleteInventoryItem20
        Me.btnDeleteQuoteType.Location = New System.Drawing.Point(15, 109)
        Me.btnDeleteQuoteType.Name = "btnDeleteQuoteType"
        Me.btnDeleteQuoteType.Size = New System.Drawing.Size(76, 29)
        Me.btnDeleteQuoteType.TabIndex = 1
        Me.btnDeleteQuoteType.Text = "Delete"
        '
        'GridControlQuoteTypes
        '
        Me.GridControlQuoteTypes.DataSource = Me.BSQuoteTypes
        Me.GridControlQuoteTypes.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridControlQuoteTypes.Location = New System.Drawing.Point(0, 0)
        Me.GridControlQuoteTypes.MainView = Me.GridViewQuoteTypes
        Me.GridControlQuoteTypes.Name = "GridControlQuoteTypes"
        Me.GridControlQuoteTypes.Size = New System.Drawing.Size(312, 543)
        Me.GridControlQuoteTypes.TabIndex = 0
        Me.GridControlQuoteTypes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewQuoteTypes})
        '
        'GridViewQuoteTypes
        '
        Me.GridViewQuoteTypes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colQuoteTypeID, Me.colQuoteType2, Me.GridColumn1})
        Me.GridViewQuoteTypes.GridControl = Me.GridControlQuoteTypes
        Me.GridViewQuoteTypes.Name = "GridViewQuoteTypes"
        Me.GridViewQuoteTypes.OptionsBehavior.Editable = False
        Me.GridViewQuoteTypes.OptionsCustomization.AllowGroup = False
        Me.GridViewQuoteTypes.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewQuoteTypes.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewQuoteTypes.OptionsView.ShowGroupPanel = False
        Me.GridViewQuoteTypes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colQuoteType2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colQuoteTypeID
        '
        Me.colQuoteTypeID.Caption = "ID"
        Me.colQuoteTypeID.FieldName = "ID"
        Me.colQuoteTypeID.Name = "colQuoteTypeID"
        '
        'colQuoteType2
        '
        Me.colQuoteType2.Caption = "Quote Type"
        Me.colQuoteType2.FieldName = "QuoteType"
        Me.colQuoteType2.Name = "colQuoteType2"
        Me.colQuoteType2.Visible = True
        Me.colQuoteType2.VisibleIndex = 0
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "User ID"
        Me.GridColumn1.FieldName = "UserID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        '
        'tbQuoteToBookingHTML
        '
        Me.tbQuoteToBookingHTML.Controls.Add(Me.HTML1)
        Me.tbQuoteToBookingHTML.Controls.Add(Me.PanelControl1)
        Me.tbQuoteToBookingHTML.Controls.Add(Me.PanelControl2)
        Me.tbQuoteToBookingHTML.Image = CType(resources.GetObject("tbQuoteToBookingHTML.Image"), System.Drawing.Image)
        Me.tbQuoteToBookingHTML.Name = "tbQuoteToBookingHTML"
        Me.tbQuoteToBookingHTML.Size = New System.Drawing.Size(935, 543)
        Me.tbQuoteToBookingHTML.Text = "Quote to Booking HTML"
        '
        'HTML1
        '
        Me.HTML1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTML1.Location = New System.Drawing.Point(212, 49)
        Me.HTML1.Name = "HTML1"
        Me.HTML1.Size = New System.Drawing.Size(723, 494)
        Me.HTML1.TabIndex = 1
        Me.HTML1.WarnOnPaste = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblGuestNameToken)
        Me.PanelControl1.Controls.Add(Me.lblPropertyNameToken)
        Me.PanelControl1.Controls.Add(Me.lblArrivalDateToken)
        Me.PanelControl1.Controls.Add(Me.lblBookingGrandTotalToken)
        Me.PanelControl1.Controls.Add(Me.lblAmountToPayToken)
        Me.PanelControl1.Controls.Add(Me.lblDepartureDateToken)
        Me.PanelControl1.Controls.Add(Me.lblBookingIDToken)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 49)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(212, 494)
        Me.PanelControl1.TabIndex = 0
        '
        'lblGuestNameToken
        '
        Me.lblGuestNameToken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGuestNameToken.Location = New System.Drawing.Point(15, 42)
        Me.lblGuestNameToken.Name = "lblGuestNameToken"
        Me.lblGuestNameToken.Size = New System.Drawing.Size(132, 13)
        Me.lblGuestNameToken.TabIndex = 6
        Me.lblGuestNameToken.Text = "[guestname] = Guest name"
        '
        'lblPropertyNameToken
        '
        Me.lblPropertyNameToken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPropertyNameToken.Location = New System.Drawing.Point(15, 61)
        Me.lblPropertyNameToken.Name = "lblPropertyNameToken"
        Me.lblPropertyNameToken.Size = New System.Drawing.Size(161, 13)
        Me.lblPropertyNameToken.TabIndex = 5
        Me.lblPropertyNameToken.Text = "[propertyname] = Property name"
        '
        'lblArrivalDateToken
        '
        Me.lblArrivalDateToken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblArrivalDateToken.Location = New System.Drawing.Point(15, 80)
        Me.lblArrivalDateToken.Name = "lblArrivalDateToken"
        Me.lblArrivalDateToken.Size = New System.Drawing.Size(130, 13)
        Me.lblArrivalDateToken.TabIndex = 4
        Me.lblArrivalDateToken.Text = "[arrivaldate] = Arrival date"
        '
        'lblBookingGrandTotalToken
        '
        Me.lblBookingGrandTotalToken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBookingGrandTotalToken.Location = New System.Drawing.Point(15, 137)
        Me.lblBookingGrandTotalToken.Name = "lblBookingGrandTotalToken"
        Me.lblBookingGrandTotalToken.Size = New System.Drawing.Size(165, 13)
        Me.lblBookingGrandTotalToken.TabIndex = 3
        Me.lblBookingGrandTotalToken.Text = "[grandtotal] = Booking grand total"
        '
        'lblAmountToPayToken
        '
        Me.lblAmountToPayToken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAmountToPayToken.Location = New System.Drawing.Point(15, 118)
        Me.lblAmountToPayToken.Name = "lblAmountToPayToken"
        Me.lblAmountToPayToken.Size = New System.Drawing.Size(157, 13)
        Me.lblAmountToPayToken.TabIndex = 2
        Me.lblAmountToPayToken.Text = "[amounttopay] = Amount to pay"
        '
        'lblDepartureDateToken
        '
        Me.lblDepartureDateToken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDepartureDateToken.Location = New System.Drawing.Point(15, 99)
        Me.lblDepartureDateToken.Name = "lblDepartureDateToken"
        Me.lblDepartureDateToken.Size = New System.Drawing.Size(166, 13)
        Me.lblDepartureDateToken.TabIndex = 1
        Me.lblDepartureDateToken.Text = "[departuredate] = Departure date"
        '
        'lblBookingIDToken
        '
        Me.lblBookingIDToken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBookingIDToken.Location = New System.Drawing.Point(15, 23)
        Me.lblBookingIDToken.Name = "lblBookingIDToken"
        Me.lblBookingIDToken.Size = New System.Drawing.Size(158, 13)
        Me.lblBookingIDToken.TabIndex = 0
        Me.lblBookingIDToken.Text = "[bookingid] = Booking / Quote ID"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(935, 49)
        Me.PanelControl2.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelControl2.Size = New System.Drawing.Size(931, 45)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "This text appears on the page you send a guest to, after they have made a quote, " & _
            "when they want to convert that quote to a booking and make payment."
        '
        'PanelSavedQuotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupEditQuoteType)
        Me.Controls.Add(Me.popupQuoteType)
        Me.Controls.Add(Me.tabSavedQuotes)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelSavedQuotes"
        Me.Size = New System.Drawing.Size(1327, 797)
        CType(Me.BSSavedQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSavedQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridviewSavedQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleGridQuoteType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSQuoteTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArrivalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartureDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSavedQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSavedQuotes.ResumeLayout(False)
        Me.tbQuotes.ResumeLayout(False)
        CType(Me.GridControlQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEditQuoteType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbQuoteDetails.ResumeLayout(False)
        Me.tbQuoteDetails.PerformLayout()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFilterSearch.ResumeLayout(False)
        Me.tbFilterSearch.PerformLayout()
        Me.tbSavedQuotes.ResumeLayout(False)
        Me.tbQuoteTypes.ResumeLayout(False)
        CType(Me.grpControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControls.ResumeLayout(False)
        CType(Me.popupEditQuoteType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEditQuoteType.ResumeLayout(False)
        Me.popupEditQuoteType.PerformLayout()
        CType(Me.txtEditQuoteType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupQuoteType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupQuoteType.ResumeLayout(False)
        Me.popupQuoteType.PerformLayout()
        CType(Me.txtNewQuoteType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlQuoteTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewQuoteTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbQuoteToBookingHTML.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BSSavedQuotes As System.Windows.Forms.BindingSource
    Friend WithEvents gridSavedQuotes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridviewSavedQuotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestTelephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuoteDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colArrivalDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDepartureDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoolHeat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuoteType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuotedPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGuestName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblQuoteReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNights As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtArrivalDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDepartureDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQuoteRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddQuoteAsBooking As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabSavedQuotes As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbSavedQuotes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbQuoteTypes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpControls As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnDeleteQuoteType As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlQuoteTypes As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSQuoteTypes As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewQuoteTypes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colQuoteTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuoteType2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnAddQuoteType As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupQuoteType As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnConfirmAddQuoteType As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewQuoteType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents popupEditQuoteType As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnConfirmEditQuoteType As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEditQuoteType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEditQuoteType As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents tbQuotes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlQuotes As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSQuotes As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewQuotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gleGridQuoteType As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbQuoteDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbFilterSearch As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemGridLookUpEditQuoteType As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbQuoteToBookingHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents HTML1 As PanelHTMLEditor
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGuestNameToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPropertyNameToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArrivalDateToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBookingGrandTotalToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmountToPayToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDepartureDateToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBookingIDToken As DevExpress.XtraEditors.LabelControl
End Class
