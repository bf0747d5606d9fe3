<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocationSelector
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gleCountry = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSCountries = New System.Windows.Forms.BindingSource()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.gleState = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSStates = New System.Windows.Forms.BindingSource()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.gleCity = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSCities = New System.Windows.Forms.BindingSource()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.gleCommunity = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSCommunities = New System.Windows.Forms.BindingSource()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnAddCountry = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddLocation = New DevExpress.XtraBars.PopupControlContainer()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNewLocation = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.mnuMoveBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuCancelMoveBookingPopup = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuPrintBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuCancelBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuViewRatesAndExtras = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPopupContainerEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.mnuSendConfirmation = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuCreditCardPaymentLink = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuAddNewBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuViewHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuBookingHistory = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem4 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarEditItem5 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarEditItem6 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.mnuAddBookingAction = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuBookingActionHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuViewUploadedImages = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAddState = New DevExpress.XtraEditors.DropDownButton()
        Me.btnAddCity = New DevExpress.XtraEditors.DropDownButton()
        Me.btnAddCommunity = New DevExpress.XtraEditors.DropDownButton()
        Me.ckCountry = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlCheck = New DevExpress.XtraEditors.PanelControl()
        Me.ckCommunity = New DevExpress.XtraEditors.CheckEdit()
        Me.ckCity = New DevExpress.XtraEditors.CheckEdit()
        Me.ckState = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.gleCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCountries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSStates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCities, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCommunity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCommunities, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupAddLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddLocation.SuspendLayout()
        CType(Me.txtNewLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCheck.SuspendLayout()
        CType(Me.ckCommunity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gleCountry
        '
        Me.gleCountry.EditValue = 1
        Me.gleCountry.Location = New System.Drawing.Point(120, 4)
        Me.gleCountry.Name = "gleCountry"
        Me.gleCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCountry.Properties.DataSource = Me.BSCountries
        Me.gleCountry.Properties.DisplayMember = "Country"
        Me.gleCountry.Properties.NullText = ""
        Me.gleCountry.Properties.ValueMember = "ID"
        Me.gleCountry.Properties.View = Me.GridLookUpEdit1View
        Me.gleCountry.Size = New System.Drawing.Size(174, 20)
        Me.gleCountry.TabIndex = 0
        '
        'BSCountries
        '
        Me.BSCountries.Filter = ""
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "Country"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Country / Continent"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "State / Country"
        '
        'gleState
        '
        Me.gleState.EditValue = 0
        Me.gleState.Location = New System.Drawing.Point(120, 30)
        Me.gleState.Name = "gleState"
        Me.gleState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleState.Properties.DataSource = Me.BSStates
        Me.gleState.Properties.DisplayMember = "State"
        Me.gleState.Properties.NullText = ""
        Me.gleState.Properties.ValueMember = "ID"
        Me.gleState.Properties.View = Me.GridView1
        Me.gleState.Size = New System.Drawing.Size(174, 20)
        Me.gleState.TabIndex = 2
        '
        'BSStates
        '
        Me.BSStates.Filter = "ID=1"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "State"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.AllowHtmlString = True
        Me.LabelControl3.Location = New System.Drawing.Point(6, 58)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "City / Region"
        '
        'gleCity
        '
        Me.gleCity.EditValue = 0
        Me.gleCity.Location = New System.Drawing.Point(120, 56)
        Me.gleCity.Name = "gleCity"
        Me.gleCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCity.Properties.DataSource = Me.BSCities
        Me.gleCity.Properties.DisplayMember = "City"
        Me.gleCity.Properties.NullText = ""
        Me.gleCity.Properties.ValueMember = "ID"
        Me.gleCity.Properties.View = Me.GridView2
        Me.gleCity.Size = New System.Drawing.Size(174, 20)
        Me.gleCity.TabIndex = 4
        '
        'BSCities
        '
        Me.BSCities.Filter = "ID=1"
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "City"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.AllowHtmlString = True
        Me.LabelControl4.Location = New System.Drawing.Point(6, 84)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Location / Community"
        '
        'gleCommunity
        '
        Me.gleCommunity.EditValue = 0
        Me.gleCommunity.Location = New System.Drawing.Point(120, 82)
        Me.gleCommunity.Name = "gleCommunity"
        Me.gleCommunity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCommunity.Properties.DataSource = Me.BSCommunities
        Me.gleCommunity.Properties.DisplayMember = "Community"
        Me.gleCommunity.Properties.NullText = ""
        Me.gleCommunity.Properties.ValueMember = "ID"
        Me.gleCommunity.Properties.View = Me.GridView3
        Me.gleCommunity.Size = New System.Drawing.Size(174, 20)
        Me.gleCommunity.TabIndex = 6
        '
        'BSCommunities
        '
        Me.BSCommunities.Filter = "ID=1"
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowColumnHeaders = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "Community"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'btnAddCountry
        '
        Me.btnAddCountry.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAddCountry.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnAddCountry.DropDownControl = Me.popupAddLocation
        Me.btnAddCountry.Image = My.Resources.Resources.navAddBatch16
        Me.btnAddCountry.Location = New System.Drawing.Point(300, 4)
        Me.btnAddCountry.Name = "btnAddCountry"
        Me.btnAddCountry.Size = New System.Drawing.Size(21, 20)
        Me.btnAddCountry.TabIndex = 12
        Me.btnAddCountry.Text = "DropDownButton1"
        '
        'popupAddLocation
        '
        Me.popupAddLocation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddLocation.Controls.Add(Me.btnAdd)
        Me.popupAddLocation.Controls.Add(Me.txtNewLocation)
        Me.popupAddLocation.Controls.Add(Me.LabelControl5)
        Me.popupAddLocation.Location = New System.Drawing.Point(24, 140)
        Me.popupAddLocation.Manager = Me.BarManager1
        Me.popupAddLocation.Name = "popupAddLocation"
        Me.popupAddLocation.Size = New System.Drawing.Size(377, 53)
        Me.popupAddLocation.TabIndex = 13
        Me.popupAddLocation.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(327, 20)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(38, 21)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        '
        'txtNewLocation
        '
        Me.txtNewLocation.Location = New System.Drawing.Point(5, 22)
        Me.txtNewLocation.MenuManager = Me.BarManager1
        Me.txtNewLocation.Name = "txtNewLocation"
        Me.txtNewLocation.Properties.MaxLength = 100
        Me.txtNewLocation.Size = New System.Drawing.Size(311, 20)
        Me.txtNewLocation.TabIndex = 1
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem1, Me.BarStaticItem2, Me.BarStaticItem3, Me.BarStaticItem4, Me.BarStaticItem5, Me.BarSubItem1, Me.mnuMoveBooking, Me.mnuCancelMoveBookingPopup, Me.mnuPrintBooking, Me.mnuCancelBooking, Me.mnuViewRatesAndExtras, Me.BarEditItem1, Me.BarEditItem2, Me.BarEditItem3, Me.BarLargeButtonItem1, Me.mnuSendConfirmation, Me.mnuCreditCardPaymentLink, Me.mnuAddNewBooking, Me.mnuViewHistory, Me.mnuBookingHistory, Me.BarButtonItem1, Me.BarEditItem4, Me.BarEditItem5, Me.BarEditItem6, Me.mnuAddBookingAction, Me.mnuBookingActionHistory, Me.mnuViewUploadedImages})
        Me.BarManager1.MaxItemId = 28
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPopupContainerEdit1, Me.RepositoryItemPopupContainerEdit2, Me.RepositoryItemTextEdit3, Me.RepositoryItemTextEdit4, Me.RepositoryItemTextEdit5, Me.RepositoryItemMemoEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(440, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 212)
        Me.barDockControlBottom.Size = New System.Drawing.Size(440, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 212)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(440, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 212)
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BBQ"
        Me.BarStaticItem1.Id = 0
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Grocery Pack"
        Me.BarStaticItem2.Id = 1
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = "Insurance"
        Me.BarStaticItem3.Id = 2
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Caption = "Move Booking..."
        Me.BarStaticItem4.Id = 3
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Caption = "Cancel"
        Me.BarStaticItem5.Id = 4
        Me.BarStaticItem5.Name = "BarStaticItem5"
        Me.BarStaticItem5.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Move Booking..."
        Me.BarSubItem1.Id = 5
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'mnuMoveBooking
        '
        Me.mnuMoveBooking.Caption = "Move Booking..."
        Me.mnuMoveBooking.Glyph = My.Resources.Resources.navBookingOverlap16
        Me.mnuMoveBooking.Id = 6
        Me.mnuMoveBooking.Name = "mnuMoveBooking"
        '
        'mnuCancelMoveBookingPopup
        '
        Me.mnuCancelMoveBookingPopup.Caption = "Close "
        Me.mnuCancelMoveBookingPopup.Glyph = My.Resources.Resources.navClose
        Me.mnuCancelMoveBookingPopup.Id = 7
        Me.mnuCancelMoveBookingPopup.Name = "mnuCancelMoveBookingPopup"
        '
        'mnuPrintBooking
        '
        Me.mnuPrintBooking.Caption = "Print Booking"
        Me.mnuPrintBooking.Glyph = My.Resources.Resources.navPrintIcon20px
        Me.mnuPrintBooking.Id = 8
        Me.mnuPrintBooking.Name = "mnuPrintBooking"
        '
        'mnuCancelBooking
        '
        Me.mnuCancelBooking.Caption = "Cancel Booking"
        Me.mnuCancelBooking.Glyph = My.Resources.Resources.navDeleteBooking16
        Me.mnuCancelBooking.Id = 9
        Me.mnuCancelBooking.Name = "mnuCancelBooking"
        '
        'mnuViewRatesAndExtras
        '
        Me.mnuViewRatesAndExtras.Caption = "Total Booking Summary"
        Me.mnuViewRatesAndExtras.Glyph = My.Resources.Resources.navTotalBookingSummary
        Me.mnuViewRatesAndExtras.Id = 10
        Me.mnuViewRatesAndExtras.Name = "mnuViewRatesAndExtras"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Credit Card Link"
        Me.BarEditItem1.Edit = Me.RepositoryItemPopupContainerEdit1
        Me.BarEditItem1.Id = 11
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemPopupContainerEdit1
        '
        Me.RepositoryItemPopupContainerEdit1.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Credit Card Link"
        Me.BarEditItem2.Edit = Me.RepositoryItemPopupContainerEdit2
        Me.BarEditItem2.Id = 12
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemPopupContainerEdit2
        '
        Me.RepositoryItemPopupContainerEdit2.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEdit2.Name = "RepositoryItemPopupContainerEdit2"
        '
        'BarEditItem3
        '
        Me.BarEditItem3.Caption = "BarEditItem3"
        Me.BarEditItem3.Edit = Me.RepositoryItemTextEdit3
        Me.BarEditItem3.Id = 13
        Me.BarEditItem3.Name = "BarEditItem3"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "BarLargeButtonItem1"
        Me.BarLargeButtonItem1.Id = 14
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'mnuSendConfirmation
        '
        Me.mnuSendConfirmation.ActAsDropDown = True
        Me.mnuSendConfirmation.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.mnuSendConfirmation.Caption = "Send Confirmation"
        Me.mnuSendConfirmation.Glyph = My.Resources.Resources.navContactForm16
        Me.mnuSendConfirmation.Id = 15
        Me.mnuSendConfirmation.Name = "mnuSendConfirmation"
        '
        'mnuCreditCardPaymentLink
        '
        Me.mnuCreditCardPaymentLink.ActAsDropDown = True
        Me.mnuCreditCardPaymentLink.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.mnuCreditCardPaymentLink.Caption = "Credit Card Payment Link"
        Me.mnuCreditCardPaymentLink.Glyph = My.Resources.Resources.ViewSavedQuotes16
        Me.mnuCreditCardPaymentLink.Id = 16
        Me.mnuCreditCardPaymentLink.Name = "mnuCreditCardPaymentLink"
        '
        'mnuAddNewBooking
        '
        Me.mnuAddNewBooking.Caption = "Add New Booking"
        Me.mnuAddNewBooking.Glyph = My.Resources.Resources.navAddBooking16
        Me.mnuAddNewBooking.Id = 18
        Me.mnuAddNewBooking.Name = "mnuAddNewBooking"
        '
        'mnuViewHistory
        '
        Me.mnuViewHistory.ActAsDropDown = True
        Me.mnuViewHistory.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.mnuViewHistory.Caption = "View History"
        Me.mnuViewHistory.Glyph = My.Resources.Resources.navMcContact16
        Me.mnuViewHistory.Id = 19
        Me.mnuViewHistory.Name = "mnuViewHistory"
        '
        'mnuBookingHistory
        '
        Me.mnuBookingHistory.Caption = "Booking Action History"
        Me.mnuBookingHistory.Glyph = My.Resources.Resources.navInfo16
        Me.mnuBookingHistory.Id = 20
        Me.mnuBookingHistory.Name = "mnuBookingHistory"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "View History"
        Me.BarButtonItem1.Id = 21
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarEditItem4
        '
        Me.BarEditItem4.Caption = "Add Comment"
        Me.BarEditItem4.Edit = Me.RepositoryItemTextEdit4
        Me.BarEditItem4.Id = 22
        Me.BarEditItem4.Name = "BarEditItem4"
        '
        'RepositoryItemTextEdit4
        '
        Me.RepositoryItemTextEdit4.AutoHeight = False
        Me.RepositoryItemTextEdit4.Name = "RepositoryItemTextEdit4"
        '
        'BarEditItem5
        '
        Me.BarEditItem5.Caption = "BarEditItem5"
        Me.BarEditItem5.Edit = Me.RepositoryItemTextEdit5
        Me.BarEditItem5.Id = 23
        Me.BarEditItem5.Name = "BarEditItem5"
        '
        'RepositoryItemTextEdit5
        '
        Me.RepositoryItemTextEdit5.AutoHeight = False
        Me.RepositoryItemTextEdit5.Name = "RepositoryItemTextEdit5"
        '
        'BarEditItem6
        '
        Me.BarEditItem6.Caption = "Add Comments"
        Me.BarEditItem6.Edit = Me.RepositoryItemMemoEdit1
        Me.BarEditItem6.Id = 24
        Me.BarEditItem6.Name = "BarEditItem6"
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'mnuAddBookingAction
        '
        Me.mnuAddBookingAction.ActAsDropDown = True
        Me.mnuAddBookingAction.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.mnuAddBookingAction.Caption = "Add Item"
        Me.mnuAddBookingAction.Glyph = My.Resources.Resources.navAddBooking16
        Me.mnuAddBookingAction.Id = 25
        Me.mnuAddBookingAction.Name = "mnuAddBookingAction"
        '
        'mnuBookingActionHistory
        '
        Me.mnuBookingActionHistory.Caption = "Booking Action History"
        Me.mnuBookingActionHistory.Glyph = My.Resources.Resources.navInfo16
        Me.mnuBookingActionHistory.Id = 26
        Me.mnuBookingActionHistory.Name = "mnuBookingActionHistory"
        '
        'mnuViewUploadedImages
        '
        Me.mnuViewUploadedImages.Caption = "View Image Uploads .."
        Me.mnuViewUploadedImages.Glyph = My.Resources.Resources.navImageLibrary16
        Me.mnuViewUploadedImages.Id = 27
        Me.mnuViewUploadedImages.Name = "mnuViewUploadedImages"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(5, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(141, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Enter a name for this location"
        '
        'btnAddState
        '
        Me.btnAddState.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAddState.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnAddState.DropDownControl = Me.popupAddLocation
        Me.btnAddState.Image = My.Resources.Resources.navAddBatch16
        Me.btnAddState.Location = New System.Drawing.Point(300, 30)
        Me.btnAddState.Name = "btnAddState"
        Me.btnAddState.Size = New System.Drawing.Size(21, 20)
        Me.btnAddState.TabIndex = 18
        Me.btnAddState.Text = "DropDownButton1"
        '
        'btnAddCity
        '
        Me.btnAddCity.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAddCity.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnAddCity.DropDownControl = Me.popupAddLocation
        Me.btnAddCity.Image = My.Resources.Resources.navAddBatch16
        Me.btnAddCity.Location = New System.Drawing.Point(300, 56)
        Me.btnAddCity.Name = "btnAddCity"
        Me.btnAddCity.Size = New System.Drawing.Size(21, 20)
        Me.btnAddCity.TabIndex = 19
        Me.btnAddCity.Text = "DropDownButton1"
        '
        'btnAddCommunity
        '
        Me.btnAddCommunity.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAddCommunity.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnAddCommunity.DropDownControl = Me.popupAddLocation
        Me.btnAddCommunity.Image = My.Resources.Resources.navAddBatch16
        Me.btnAddCommunity.Location = New System.Drawing.Point(300, 82)
        Me.btnAddCommunity.Name = "btnAddCommunity"
        Me.btnAddCommunity.Size = New System.Drawing.Size(21, 20)
        Me.btnAddCommunity.TabIndex = 20
        Me.btnAddCommunity.Text = "DropDownButton1"
        '
        'ckCountry
        '
        Me.ckCountry.Location = New System.Drawing.Point(3, 4)
        Me.ckCountry.MenuManager = Me.BarManager1
        Me.ckCountry.Name = "ckCountry"
        Me.ckCountry.Properties.Caption = ""
        Me.ckCountry.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckCountry.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCountry.Properties.RadioGroupIndex = 0
        Me.ckCountry.Size = New System.Drawing.Size(29, 19)
        Me.ckCountry.TabIndex = 25
        Me.ckCountry.TabStop = False
        '
        'pnlCheck
        '
        Me.pnlCheck.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCheck.Controls.Add(Me.ckCommunity)
        Me.pnlCheck.Controls.Add(Me.ckCity)
        Me.pnlCheck.Controls.Add(Me.ckState)
        Me.pnlCheck.Controls.Add(Me.ckCountry)
        Me.pnlCheck.Location = New System.Drawing.Point(313, 1)
        Me.pnlCheck.Name = "pnlCheck"
        Me.pnlCheck.Size = New System.Drawing.Size(35, 105)
        Me.pnlCheck.TabIndex = 26
        Me.pnlCheck.Visible = False
        '
        'ckCommunity
        '
        Me.ckCommunity.EditValue = True
        Me.ckCommunity.Location = New System.Drawing.Point(3, 83)
        Me.ckCommunity.MenuManager = Me.BarManager1
        Me.ckCommunity.Name = "ckCommunity"
        Me.ckCommunity.Properties.Caption = ""
        Me.ckCommunity.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckCommunity.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCommunity.Properties.RadioGroupIndex = 0
        Me.ckCommunity.Size = New System.Drawing.Size(29, 19)
        Me.ckCommunity.TabIndex = 28
        '
        'ckCity
        '
        Me.ckCity.Location = New System.Drawing.Point(3, 57)
        Me.ckCity.MenuManager = Me.BarManager1
        Me.ckCity.Name = "ckCity"
        Me.ckCity.Properties.Caption = ""
        Me.ckCity.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckCity.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCity.Properties.RadioGroupIndex = 0
        Me.ckCity.Size = New System.Drawing.Size(29, 19)
        Me.ckCity.TabIndex = 27
        Me.ckCity.TabStop = False
        '
        'ckState
        '
        Me.ckState.Location = New System.Drawing.Point(3, 30)
        Me.ckState.MenuManager = Me.BarManager1
        Me.ckState.Name = "ckState"
        Me.ckState.Properties.Caption = ""
        Me.ckState.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckState.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckState.Properties.RadioGroupIndex = 0
        Me.ckState.Size = New System.Drawing.Size(29, 19)
        Me.ckState.TabIndex = 26
        Me.ckState.TabStop = False
        '
        'LocationSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlCheck)
        Me.Controls.Add(Me.btnAddCommunity)
        Me.Controls.Add(Me.btnAddCity)
        Me.Controls.Add(Me.btnAddState)
        Me.Controls.Add(Me.popupAddLocation)
        Me.Controls.Add(Me.btnAddCountry)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.gleCommunity)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.gleCity)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.gleState)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.gleCountry)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "LocationSelector"
        Me.Size = New System.Drawing.Size(440, 212)
        CType(Me.gleCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCountries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSStates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCities, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCommunity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCommunities, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupAddLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddLocation.ResumeLayout(False)
        Me.popupAddLocation.PerformLayout()
        CType(Me.txtNewLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCheck.ResumeLayout(False)
        CType(Me.ckCommunity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gleCountry As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleState As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleCity As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleCommunity As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSCountries As System.Windows.Forms.BindingSource
    Friend WithEvents BSStates As System.Windows.Forms.BindingSource
    Friend WithEvents BSCities As System.Windows.Forms.BindingSource
    Friend WithEvents BSCommunities As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAddCountry As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupAddLocation As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNewLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuMoveBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuCancelMoveBookingPopup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuPrintBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuCancelBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuViewRatesAndExtras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPopupContainerEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents mnuSendConfirmation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuCreditCardPaymentLink As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuAddNewBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuViewHistory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuBookingHistory As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem4 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem5 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem6 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents mnuAddBookingAction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuBookingActionHistory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuViewUploadedImages As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAddCommunity As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnAddCity As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnAddState As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents pnlCheck As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckCommunity As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckCity As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckState As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckCountry As DevExpress.XtraEditors.CheckEdit

End Class
