Partial Class panelSuperSites
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelSuperSites))
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.txtAgentPW = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemTrackBar()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BSBookingAgents = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFileAs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgentUsername = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgentPassword = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRateFactor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocked = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.tbSuperSiteBookingAgents = New DevExpress.XtraTab.XtraTabPage()
        Me.GridSuperSiteAgents = New DevExpress.XtraGrid.GridControl()
        Me.BSSupersiteAgents = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewSuperSiteAgents = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colAgentViewOverride = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCCommissionPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtMCCommissionPercent = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBookingCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleBookingCategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridViewBookingCategory = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.mnuApproveBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.popupApproveBooking = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.ckNotifyAgentApprove = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancelApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.mnuDenyBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.popupDenyBooking = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.ckNotifyAgentDelete = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancelDeny = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConfirmDeny = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.mnuTotalBookingSummary = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLinkContainerItem1 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.mnuClose = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddSuperSiteAgent = New DevExpress.XtraEditors.SimpleButton()
        Me.tabAgents = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.tabAgentBookings = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlPendingAgentBookings = New DevExpress.XtraGrid.GridControl()
        Me.BSAgentBookings = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewPendingAgentBookings = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemGridLookUpEditQuoteType = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnRateDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.btnApproveBooking = New DevExpress.XtraEditors.DropDownButton()
        Me.btnDenyBooking = New DevExpress.XtraEditors.DropDownButton()
        Me.tbBookingAgents = New DevExpress.XtraTab.XtraTabPage()
        Me.gridAgentModueProperties = New DevExpress.XtraGrid.GridControl()
        Me.bsBookingAgentPropertyList = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewAgentModuleProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleRateSet = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleDescriptionSet = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAllowOnlineBooking = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CheckEditWithNull = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.gleAgent = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCompany = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAutoSetupAgentProperties = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemoveProperty = New DevExpress.XtraEditors.SimpleButton()
        Me.ddbAddNewProperties = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddProperty = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.grdAddAgentProperty = New DevExpress.XtraGrid.GridControl()
        Me.bsAddPropertyList = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewAddAgentProperty = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAssignPropertiesToAgent = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSuppliers = New DevExpress.XtraTab.XtraTabPage()
        Me.gridSupplierProperties = New DevExpress.XtraGrid.GridControl()
        Me.bsSupplierPropertyList = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewSupplierProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemGridLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gleSupplier = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.tbReports = New DevExpress.XtraTab.XtraTabPage()
        Me.tabReports = New DevExpress.XtraTab.XtraTabControl()
        Me.tbMCViewAgentBookings = New DevExpress.XtraTab.XtraTabPage()
        Me.GridBookingsMadeByAgents = New DevExpress.XtraGrid.GridControl()
        Me.BSBookingsMadeByAgents = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewBookingsMadeByAgents = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyAddress1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVillaID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNights = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNetRentalRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgentRentalRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgentBookingPaymentTakenBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgentCommission = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbAgentViewBookings = New DevExpress.XtraTab.XtraTabPage()
        Me.GridBookingsMadeForSuppliers = New DevExpress.XtraGrid.GridControl()
        Me.BSBookingsMadeForSuppliers = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewBookingsMadeForSuppliers = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupplierName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupplier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt15 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.radArrivalOrAdded = New DevExpress.XtraEditors.RadioGroup()
        Me.btnPrintReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefreshReport = New DevExpress.XtraEditors.SimpleButton()
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit()
        Me.dteStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgentPW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingAgents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.tbSuperSiteBookingAgents.SuspendLayout()
        CType(Me.GridSuperSiteAgents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSupersiteAgents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSuperSiteAgents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCCommissionPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleBookingCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookingCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupApproveBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupApproveBooking.SuspendLayout()
        CType(Me.ckNotifyAgentApprove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupDenyBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupDenyBooking.SuspendLayout()
        CType(Me.ckNotifyAgentDelete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        Me.tabAgents.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.tabAgentBookings.SuspendLayout()
        CType(Me.GridControlPendingAgentBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAgentBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPendingAgentBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEditQuoteType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.tbBookingAgents.SuspendLayout()
        CType(Me.gridAgentModueProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsBookingAgentPropertyList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentModuleProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleRateSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleDescriptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditWithNull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gleAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.popupAddProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddProperty.SuspendLayout()
        CType(Me.grdAddAgentProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsAddPropertyList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAddAgentProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.tbSuppliers.SuspendLayout()
        CType(Me.gridSupplierProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsSupplierPropertyList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSupplierProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gleSupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbReports.SuspendLayout()
        CType(Me.tabReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReports.SuspendLayout()
        Me.tbMCViewAgentBookings.SuspendLayout()
        CType(Me.GridBookingsMadeByAgents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingsMadeByAgents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookingsMadeByAgents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbAgentViewBookings.SuspendLayout()
        CType(Me.GridBookingsMadeForSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingsMadeForSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookingsMadeForSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.radArrivalOrAdded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 15
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'txtAgentPW
        '
        Me.txtAgentPW.AutoHeight = False
        Me.txtAgentPW.MaxLength = 10
        Me.txtAgentPW.Name = "txtAgentPW"
        Me.txtAgentPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'RepositoryItemTrackBar1
        '
        Me.RepositoryItemTrackBar1.LabelAppearance.Options.UseTextOptions = True
        Me.RepositoryItemTrackBar1.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemTrackBar1.Maximum = 50
        Me.RepositoryItemTrackBar1.Name = "RepositoryItemTrackBar1"
        Me.RepositoryItemTrackBar1.ShowValueToolTip = True
        Me.RepositoryItemTrackBar1.TickFrequency = 5
        Me.RepositoryItemTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BSBookingAgents
        '
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSBookingAgents
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(974, 567)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFileAs, Me.colAgentUsername, Me.colAgentPassword, Me.colRateFactor, Me.GridColumn1, Me.colLocked})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colFileAs, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colFileAs
        '
        Me.colFileAs.Caption = "Agent"
        Me.colFileAs.FieldName = "FileAs"
        Me.colFileAs.Name = "colFileAs"
        Me.colFileAs.OptionsColumn.AllowEdit = False
        Me.colFileAs.OptionsColumn.ReadOnly = True
        Me.colFileAs.Visible = True
        Me.colFileAs.VisibleIndex = 0
        Me.colFileAs.Width = 322
        '
        'colAgentUsername
        '
        Me.colAgentUsername.Caption = "Username"
        Me.colAgentUsername.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colAgentUsername.FieldName = "AgentUsername"
        Me.colAgentUsername.Name = "colAgentUsername"
        Me.colAgentUsername.OptionsColumn.FixedWidth = True
        Me.colAgentUsername.Visible = True
        Me.colAgentUsername.VisibleIndex = 1
        Me.colAgentUsername.Width = 100
        '
        'colAgentPassword
        '
        Me.colAgentPassword.Caption = "Password"
        Me.colAgentPassword.ColumnEdit = Me.txtAgentPW
        Me.colAgentPassword.FieldName = "AgentPassword"
        Me.colAgentPassword.Name = "colAgentPassword"
        Me.colAgentPassword.OptionsColumn.FixedWidth = True
        Me.colAgentPassword.Visible = True
        Me.colAgentPassword.VisibleIndex = 2
        Me.colAgentPassword.Width = 100
        '
        'colRateFactor
        '
        Me.colRateFactor.Caption = "Discount (%)"
        Me.colRateFactor.ColumnEdit = Me.RepositoryItemTrackBar1
        Me.colRateFactor.CustomizationCaption = "Discount (%)"
        Me.colRateFactor.FieldName = "PercentDiscount"
        Me.colRateFactor.MinWidth = 130
        Me.colRateFactor.Name = "colRateFactor"
        Me.colRateFactor.ToolTip = "Set to 100% if this agent's rates are the same as your rates set for each property" &
    ". If this agent gets a 10% discount, then set the factor to 90%"
        Me.colRateFactor.Visible = True
        Me.colRateFactor.VisibleIndex = 3
        Me.colRateFactor.Width = 130
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Require booking approvals?"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn1.FieldName = "RequireMCApproval"
        Me.GridColumn1.MaxWidth = 75
        Me.GridColumn1.MinWidth = 75
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.ToolTip = "Tick this if you would like to approve each agent booking before it is confirmed" &
            ". Otherwise the agent can confirm the booking without your approval"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 4
        '
        'colLocked
        '
        Me.colLocked.AppearanceHeader.Options.UseTextOptions = True
        Me.colLocked.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLocked.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colLocked.FieldName = "Locked"
        Me.colLocked.Name = "colLocked"
        Me.colLocked.OptionsColumn.FixedWidth = True
        Me.colLocked.Visible = True
        Me.colLocked.VisibleIndex = 5
        Me.colLocked.Width = 60
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'tabMain
        '
        Me.tabMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabMain.Location = New System.Drawing.Point(23, 20)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedTabPage = Me.tbSuperSiteBookingAgents
        Me.tabMain.Size = New System.Drawing.Size(980, 675)
        Me.tabMain.TabIndex = 1
        Me.tabMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbSuperSiteBookingAgents, Me.tabAgents, Me.tabAgentBookings, Me.tbBookingAgents, Me.tbSuppliers, Me.tbReports})
        '
        'tbSuperSiteBookingAgents
        '
        Me.tbSuperSiteBookingAgents.Controls.Add(Me.GridSuperSiteAgents)
        Me.tbSuperSiteBookingAgents.Controls.Add(Me.PanelControl6)
        Me.tbSuperSiteBookingAgents.Image = CType(resources.GetObject("tbSuperSiteBookingAgents.Image"), System.Drawing.Image)
        Me.tbSuperSiteBookingAgents.Name = "tbSuperSiteBookingAgents"
        Me.tbSuperSiteBookingAgents.Size = New System.Drawing.Size(974, 644)
        Me.tbSuperSiteBookingAgents.Text = "SuperSite Agents"
        '
        'GridSuperSiteAgents
        '
        Me.GridSuperSiteAgents.DataSource = Me.BSSupersiteAgents
        Me.GridSuperSiteAgents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSuperSiteAgents.Location = New System.Drawing.Point(0, 0)
        Me.GridSuperSiteAgents.MainView = Me.GridViewSuperSiteAgents
        Me.GridSuperSiteAgents.MenuManager = Me.BarManager1
        Me.GridSuperSiteAgents.Name = "GridSuperSiteAgents"
        Me.GridSuperSiteAgents.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit5, Me.txtMCCommissionPercent, Me.gleBookingCategory})
        Me.GridSuperSiteAgents.Size = New System.Drawing.Size(974, 602)
        Me.GridSuperSiteAgents.TabIndex = 0
        Me.GridSuperSiteAgents.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSuperSiteAgents})
        '
        'BSSupersiteAgents
        '
        '
        'GridViewSuperSiteAgents
        '
        Me.GridViewSuperSiteAgents.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewSuperSiteAgents.ColumnPanelRowHeight = 40
        Me.GridViewSuperSiteAgents.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn39, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.colAgentViewOverride, Me.colMCCommissionPercent, Me.colBookingCategory})
        Me.GridViewSuperSiteAgents.GridControl = Me.GridSuperSiteAgents
        Me.GridViewSuperSiteAgents.Name = "GridViewSuperSiteAgents"
        Me.GridViewSuperSiteAgents.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewSuperSiteAgents.OptionsDetail.EnableMasterViewMode = False
        Me.GridViewSuperSiteAgents.OptionsView.ColumnAutoWidth = False
        Me.GridViewSuperSiteAgents.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewSuperSiteAgents.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewSuperSiteAgents.OptionsView.ShowGroupPanel = False
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn39.Caption = "UserID"
        Me.GridColumn39.FieldName = "AgentUserID"
        Me.GridColumn39.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.OptionsColumn.AllowFocus = False
        '
        'GridColumn52
        '
        Me.GridColumn52.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn52.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn52.Caption = "Date Added"
        Me.GridColumn52.FieldName = "DateAdded"
        Me.GridColumn52.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.AllowEdit = False
        Me.GridColumn52.OptionsColumn.AllowFocus = False
        '
        'GridColumn53
        '
        Me.GridColumn53.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn53.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn53.Caption = "First Name"
        Me.GridColumn53.FieldName = "FirstName"
        Me.GridColumn53.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsColumn.AllowEdit = False
        Me.GridColumn53.OptionsColumn.AllowFocus = False
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 0
        Me.GridColumn53.Width = 82
        '
        'GridColumn54
        '
        Me.GridColumn54.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn54.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn54.Caption = "Last Name"
        Me.GridColumn54.FieldName = "LastName"
        Me.GridColumn54.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        Me.GridColumn54.OptionsColumn.AllowFocus = False
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 1
        Me.GridColumn54.Width = 85
        '
        'GridColumn55
        '
        Me.GridColumn55.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn55.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn55.Caption = "Company Name"
        Me.GridColumn55.FieldName = "CompanyName"
        Me.GridColumn55.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.AllowEdit = False
        Me.GridColumn55.OptionsColumn.AllowFocus = False
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 2
        Me.GridColumn55.Width = 168
        '
        'GridColumn56
        '
        Me.GridColumn56.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn56.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn56.Caption = "User Name"
        Me.GridColumn56.FieldName = "UserName"
        Me.GridColumn56.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.AllowEdit = False
        Me.GridColumn56.OptionsColumn.AllowFocus = False
        '
        'GridColumn57
        '
        Me.GridColumn57.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn57.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn57.Caption = "Email"
        Me.GridColumn57.FieldName = "Email"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.OptionsColumn.AllowEdit = False
        Me.GridColumn57.OptionsColumn.AllowFocus = False
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 3
        Me.GridColumn57.Width = 176
        '
        'GridColumn58
        '
        Me.GridColumn58.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn58.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn58.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn58.Caption = "Send Property Detail Emails to Agents?"
        Me.GridColumn58.ColumnEdit = Me.RepositoryItemCheckEdit5
        Me.GridColumn58.FieldName = "SendPropertyDetailsEmailToAgents"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.ToolTip = "If checked, the agent will receive property details (address, lock box code, arri" &
            "val info etc) by email proir to the guest arriving"
        Me.GridColumn58.Width = 109
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Caption = "Check"
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'colAgentViewOverride
        '
        Me.colAgentViewOverride.AppearanceHeader.Options.UseTextOptions = True
        Me.colAgentViewOverride.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAgentViewOverride.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colAgentViewOverride.Caption = "Agent View Override"
        Me.colAgentViewOverride.ColumnEdit = Me.RepositoryItemCheckEdit5
        Me.colAgentViewOverride.FieldName = "AgentViewOverride"
        Me.colAgentViewOverride.Name = "colAgentViewOverride"
        Me.colAgentViewOverride.OptionsColumn.FixedWidth = True
        Me.colAgentViewOverride.ToolTip = resources.GetString("colAgentViewOverride.ToolTip")
        Me.colAgentViewOverride.Visible = True
        Me.colAgentViewOverride.VisibleIndex = 4
        Me.colAgentViewOverride.Width = 98
        '
        'colMCCommissionPercent
        '
        Me.colMCCommissionPercent.AppearanceCell.Options.UseTextOptions = True
        Me.colMCCommissionPercent.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMCCommissionPercent.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCCommissionPercent.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colMCCommissionPercent.Caption = "MC Comms %"
        Me.colMCCommissionPercent.ColumnEdit = Me.txtMCCommissionPercent
        Me.colMCCommissionPercent.FieldName = "MCCommissionPercent"
        Me.colMCCommissionPercent.Name = "colMCCommissionPercent"
        Me.colMCCommissionPercent.Visible = True
        Me.colMCCommissionPercent.VisibleIndex = 5
        Me.colMCCommissionPercent.Width = 83
        '
        'txtMCCommissionPercent
        '
        Me.txtMCCommissionPercent.AutoHeight = False
        Me.txtMCCommissionPercent.MaxLength = 6
        Me.txtMCCommissionPercent.Name = "txtMCCommissionPercent"
        Me.txtMCCommissionPercent.NullText = "Default"
        Me.txtMCCommissionPercent.NullValuePrompt = "Default"
        '
        'colBookingCategory
        '
        Me.colBookingCategory.AppearanceHeader.Options.UseTextOptions = True
        Me.colBookingCategory.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colBookingCategory.Caption = "Booking Category"
        Me.colBookingCategory.ColumnEdit = Me.gleBookingCategory
        Me.colBookingCategory.FieldName = "BookingCategory"
        Me.colBookingCategory.Name = "colBookingCategory"
        Me.colBookingCategory.Visible = True
        Me.colBookingCategory.VisibleIndex = 6
        Me.colBookingCategory.Width = 99
        '
        'gleBookingCategory
        '
        Me.gleBookingCategory.AutoHeight = False
        Me.gleBookingCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleBookingCategory.DisplayMember = "Code"
        Me.gleBookingCategory.Name = "gleBookingCategory"
        Me.gleBookingCategory.NullText = "Default"
        Me.gleBookingCategory.ValueMember = "ID"
        Me.gleBookingCategory.View = Me.GridViewBookingCategory
        '
        'GridViewBookingCategory
        '
        Me.GridViewBookingCategory.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn59, Me.GridColumn60, Me.GridColumn61, Me.GridColumn62})
        Me.GridViewBookingCategory.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewBookingCategory.Name = "GridViewBookingCategory"
        Me.GridViewBookingCategory.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBookingCategory.OptionsView.ShowGroupPanel = False
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "Code"
        Me.GridColumn59.FieldName = "Code"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.OptionsColumn.FixedWidth = True
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 0
        Me.GridColumn59.Width = 71
        '
        'GridColumn60
        '
        Me.GridColumn60.Caption = "Description"
        Me.GridColumn60.FieldName = "Description"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 1
        Me.GridColumn60.Width = 971
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "TextColor"
        Me.GridColumn61.FieldName = "TextColor"
        Me.GridColumn61.Name = "GridColumn61"
        '
        'GridColumn62
        '
        Me.GridColumn62.Caption = "Color"
        Me.GridColumn62.FieldName = "Color"
        Me.GridColumn62.Name = "GridColumn62"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.mnuApproveBooking, Me.mnuDenyBooking, Me.mnuTotalBookingSummary, Me.BarLinkContainerItem1, Me.BarEditItem1, Me.mnuClose})
        Me.BarManager1.MaxItemId = 6
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1423, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 879)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1423, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 879)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1423, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 879)
        '
        'mnuApproveBooking
        '
        Me.mnuApproveBooking.ActAsDropDown = True
        Me.mnuApproveBooking.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.mnuApproveBooking.Caption = "Approve Booking"
        Me.mnuApproveBooking.DropDownControl = Me.popupApproveBooking
        Me.mnuApproveBooking.Glyph = My.Resources.Resources.navHideCancelledBookings16
        Me.mnuApproveBooking.Id = 0
        Me.mnuApproveBooking.Name = "mnuApproveBooking"
        '
        'popupApproveBooking
        '
        Me.popupApproveBooking.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupApproveBooking.Controls.Add(Me.ckNotifyAgentApprove)
        Me.popupApproveBooking.Controls.Add(Me.btnCancelApprove)
        Me.popupApproveBooking.Controls.Add(Me.btnApprove)
        Me.popupApproveBooking.Controls.Add(Me.LabelControl3)
        Me.popupApproveBooking.Location = New System.Drawing.Point(449, 729)
        Me.popupApproveBooking.Manager = Me.BarManager1
        Me.popupApproveBooking.Name = "popupApproveBooking"
        Me.popupApproveBooking.Size = New System.Drawing.Size(285, 122)
        Me.popupApproveBooking.TabIndex = 7
        Me.popupApproveBooking.Visible = False
        '
        'ckNotifyAgentApprove
        '
        Me.ckNotifyAgentApprove.Location = New System.Drawing.Point(8, 88)
        Me.ckNotifyAgentApprove.MenuManager = Me.BarManager1
        Me.ckNotifyAgentApprove.Name = "ckNotifyAgentApprove"
        Me.ckNotifyAgentApprove.Properties.Caption = "Notify Agent?"
        Me.ckNotifyAgentApprove.Size = New System.Drawing.Size(92, 19)
        Me.ckNotifyAgentApprove.TabIndex = 6
        '
        'btnCancelApprove
        '
        Me.btnCancelApprove.Location = New System.Drawing.Point(122, 82)
        Me.btnCancelApprove.Name = "btnCancelApprove"
        Me.btnCancelApprove.Size = New System.Drawing.Size(62, 25)
        Me.btnCancelApprove.TabIndex = 5
        Me.btnCancelApprove.Text = "Cancel"
        '
        'btnApprove
        '
        Me.btnApprove.Image = My.Resources.Resources.navHideCancelledBookings16
        Me.btnApprove.Location = New System.Drawing.Point(200, 82)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(72, 25)
        Me.btnApprove.TabIndex = 4
        Me.btnApprove.Text = "Approve"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(277, 73)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = resources.GetString("LabelControl3.Text")
        '
        'mnuDenyBooking
        '
        Me.mnuDenyBooking.ActAsDropDown = True
        Me.mnuDenyBooking.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.mnuDenyBooking.Caption = "Deny Booking"
        Me.mnuDenyBooking.DropDownControl = Me.popupDenyBooking
        Me.mnuDenyBooking.Glyph = My.Resources.Resources.navCancel16
        Me.mnuDenyBooking.Id = 1
        Me.mnuDenyBooking.Name = "mnuDenyBooking"
        '
        'popupDenyBooking
        '
        Me.popupDenyBooking.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupDenyBooking.Controls.Add(Me.ckNotifyAgentDelete)
        Me.popupDenyBooking.Controls.Add(Me.btnCancelDeny)
        Me.popupDenyBooking.Controls.Add(Me.btnConfirmDeny)
        Me.popupDenyBooking.Controls.Add(Me.LabelControl2)
        Me.popupDenyBooking.Location = New System.Drawing.Point(148, 729)
        Me.popupDenyBooking.Manager = Me.BarManager1
        Me.popupDenyBooking.Name = "popupDenyBooking"
        Me.popupDenyBooking.Size = New System.Drawing.Size(273, 104)
        Me.popupDenyBooking.TabIndex = 6
        Me.popupDenyBooking.Visible = False
        '
        'ckNotifyAgentDelete
        '
        Me.ckNotifyAgentDelete.Location = New System.Drawing.Point(3, 68)
        Me.ckNotifyAgentDelete.MenuManager = Me.BarManager1
        Me.ckNotifyAgentDelete.Name = "ckNotifyAgentDelete"
        Me.ckNotifyAgentDelete.Properties.Caption = "Notify Agent?"
        Me.ckNotifyAgentDelete.Size = New System.Drawing.Size(92, 19)
        Me.ckNotifyAgentDelete.TabIndex = 3
        '
        'btnCancelDeny
        '
        Me.btnCancelDeny.Location = New System.Drawing.Point(117, 62)
        Me.btnCancelDeny.Name = "btnCancelDeny"
        Me.btnCancelDeny.Size = New System.Drawing.Size(62, 25)
        Me.btnCancelDeny.TabIndex = 2
        Me.btnCancelDeny.Text = "Cancel"
        '
        'btnConfirmDeny
        '
        Me.btnConfirmDeny.Image = My.Resources.Resources.navCancel16
        Me.btnConfirmDeny.Location = New System.Drawing.Point(195, 62)
        Me.btnConfirmDeny.Name = "btnConfirmDeny"
        Me.btnConfirmDeny.Size = New System.Drawing.Size(62, 25)
        Me.btnConfirmDeny.TabIndex = 1
        Me.btnConfirmDeny.Text = "Deny"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(267, 59)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Please confirm you wish to delete the selected Agent Booking. Also choose whether" &
            " to send an email notice to the agent advising them you have deleted the booking." &
            ""
        '
        'mnuTotalBookingSummary
        '
        Me.mnuTotalBookingSummary.Caption = "View Total Booking Summary"
        Me.mnuTotalBookingSummary.Glyph = My.Resources.Resources.navTotalBookingSummary
        Me.mnuTotalBookingSummary.Id = 2
        Me.mnuTotalBookingSummary.Name = "mnuTotalBookingSummary"
        '
        'BarLinkContainerItem1
        '
        Me.BarLinkContainerItem1.Caption = "BarLinkContainerItem1"
        Me.BarLinkContainerItem1.Id = 3
        Me.BarLinkContainerItem1.Name = "BarLinkContainerItem1"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit2
        Me.BarEditItem1.Id = 4
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'mnuClose
        '
        Me.mnuClose.Caption = "Close"
        Me.mnuClose.Glyph = My.Resources.Resources.navClose
        Me.mnuClose.Id = 5
        Me.mnuClose.Name = "mnuClose"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnAddSuperSiteAgent)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 602)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(974, 42)
        Me.PanelControl6.TabIndex = 2
        '
        'btnAddSuperSiteAgent
        '
        Me.btnAddSuperSiteAgent.Appearance.Options.UseTextOptions = True
        Me.btnAddSuperSiteAgent.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAddSuperSiteAgent.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAddSuperSiteAgent.Location = New System.Drawing.Point(79, 3)
        Me.btnAddSuperSiteAgent.Name = "btnAddSuperSiteAgent"
        Me.btnAddSuperSiteAgent.Size = New System.Drawing.Size(105, 36)
        Me.btnAddSuperSiteAgent.TabIndex = 1
        Me.btnAddSuperSiteAgent.Text = "Add Supersite Agent"
        '
        'tabAgents
        '
        Me.tabAgents.Controls.Add(Me.GridControl1)
        Me.tabAgents.Controls.Add(Me.GroupControl2)
        Me.tabAgents.Image = CType(resources.GetObject("tabAgents.Image"), System.Drawing.Image)
        Me.tabAgents.Name = "tabAgents"
        Me.tabAgents.Size = New System.Drawing.Size(974, 644)
        Me.tabAgents.Text = "Booking Agents"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 567)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(974, 77)
        Me.GroupControl2.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(4, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(356, 46)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "The list above shows contacts you have set as booking agents. To add a booking ag" &
            "ent, go to the 'Contacts' menu, add a new contact then check the box labelled as" &
            " 'Booking Agent' for that contact."
        '
        'tabAgentBookings
        '
        Me.tabAgentBookings.Controls.Add(Me.GridControlPendingAgentBookings)
        Me.tabAgentBookings.Controls.Add(Me.GroupControl1)
        Me.tabAgentBookings.Image = CType(resources.GetObject("tabAgentBookings.Image"), System.Drawing.Image)
        Me.tabAgentBookings.Name = "tabAgentBookings"
        Me.tabAgentBookings.Size = New System.Drawing.Size(974, 644)
        Me.tabAgentBookings.Text = "Pending Agent Bookings"
        '
        'GridControlPendingAgentBookings
        '
        Me.GridControlPendingAgentBookings.DataSource = Me.BSAgentBookings
        Me.GridControlPendingAgentBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlPendingAgentBookings.Location = New System.Drawing.Point(0, 0)
        Me.GridControlPendingAgentBookings.MainView = Me.GridViewPendingAgentBookings
        Me.GridControlPendingAgentBookings.MenuManager = Me.BarManager1
        Me.GridControlPendingAgentBookings.Name = "GridControlPendingAgentBookings"
        Me.GridControlPendingAgentBookings.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemGridLookUpEditQuoteType})
        Me.GridControlPendingAgentBookings.Size = New System.Drawing.Size(974, 571)
        Me.GridControlPendingAgentBookings.TabIndex = 2
        Me.GridControlPendingAgentBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPendingAgentBookings})
        '
        'GridViewPendingAgentBookings
        '
        Me.GridViewPendingAgentBookings.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn49})
        Me.GridViewPendingAgentBookings.GridControl = Me.GridControlPendingAgentBookings
        Me.GridViewPendingAgentBookings.GroupCount = 1
        Me.GridViewPendingAgentBookings.Name = "GridViewPendingAgentBookings"
        Me.GridViewPendingAgentBookings.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewPendingAgentBookings.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewPendingAgentBookings.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewPendingAgentBookings.OptionsBehavior.Editable = False
        Me.GridViewPendingAgentBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPendingAgentBookings.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewPendingAgentBookings.OptionsView.ShowAutoFilterRow = True
        Me.GridViewPendingAgentBookings.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn43, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn2.Caption = "Booking ID"
        Me.GridColumn2.FieldName = "ID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 70
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Booking Date"
        Me.GridColumn42.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn42.FieldName = "DateAdded"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.OptionsColumn.AllowFocus = False
        Me.GridColumn42.OptionsColumn.FixedWidth = True
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 1
        Me.GridColumn42.Width = 90
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Property"
        Me.GridColumn43.FieldName = "MCPropertyName"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.AllowEdit = False
        Me.GridColumn43.OptionsColumn.AllowFocus = False
        Me.GridColumn43.OptionsColumn.FixedWidth = True
        Me.GridColumn43.Width = 100
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Arrive"
        Me.GridColumn44.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn44.FieldName = "DateFrom"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.AllowEdit = False
        Me.GridColumn44.OptionsColumn.AllowFocus = False
        Me.GridColumn44.OptionsColumn.FixedWidth = True
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 2
        Me.GridColumn44.Width = 70
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Depart"
        Me.GridColumn45.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn45.FieldName = "DateTo"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.AllowEdit = False
        Me.GridColumn45.OptionsColumn.AllowFocus = False
        Me.GridColumn45.OptionsColumn.FixedWidth = True
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 3
        Me.GridColumn45.Width = 70
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "Name"
        Me.GridColumn46.FieldName = "Name"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.OptionsColumn.AllowEdit = False
        Me.GridColumn46.OptionsColumn.AllowFocus = False
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 4
        Me.GridColumn46.Width = 487
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Agent"
        Me.GridColumn47.FieldName = "FileAs"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.OptionsColumn.AllowFocus = False
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 5
        Me.GridColumn47.Width = 90
        '
        'GridColumn49
        '
        Me.GridColumn49.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn49.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn49.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn49.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn49.Caption = "Total"
        Me.GridColumn49.DisplayFormat.FormatString = "0.00"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn49.FieldName = "TotalPriceCurrency1"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.OptionsColumn.AllowEdit = False
        Me.GridColumn49.OptionsColumn.AllowFocus = False
        Me.GridColumn49.OptionsColumn.FixedWidth = True
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 6
        Me.GridColumn49.Width = 70
        '
        'RepositoryItemGridLookUpEditQuoteType
        '
        Me.RepositoryItemGridLookUpEditQuoteType.AutoHeight = False
        Me.RepositoryItemGridLookUpEditQuoteType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEditQuoteType.DisplayMember = "QuoteType"
        Me.RepositoryItemGridLookUpEditQuoteType.Name = "RepositoryItemGridLookUpEditQuoteType"
        Me.RepositoryItemGridLookUpEditQuoteType.NullText = "Not Specified"
        Me.RepositoryItemGridLookUpEditQuoteType.ValueMember = "ID"
        Me.RepositoryItemGridLookUpEditQuoteType.View = Me.GridView3
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn48})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Quote Type"
        Me.GridColumn48.FieldName = "QuoteType"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnRateDetails)
        Me.GroupControl1.Controls.Add(Me.btnApproveBooking)
        Me.GroupControl1.Controls.Add(Me.btnDenyBooking)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 571)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(974, 73)
        Me.GroupControl1.TabIndex = 1
        '
        'btnRateDetails
        '
        Me.btnRateDetails.Appearance.Options.UseTextOptions = True
        Me.btnRateDetails.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnRateDetails.Image = My.Resources.Resources.navTotalBookingSummary
        Me.btnRateDetails.Location = New System.Drawing.Point(319, 25)
        Me.btnRateDetails.Name = "btnRateDetails"
        Me.btnRateDetails.Size = New System.Drawing.Size(100, 43)
        Me.btnRateDetails.TabIndex = 71
        Me.btnRateDetails.Text = "Total Booking Summary"
        '
        'btnApproveBooking
        '
        Me.btnApproveBooking.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnApproveBooking.DropDownControl = Me.popupApproveBooking
        Me.btnApproveBooking.Image = My.Resources.Resources.navHideCancelledBookings16
        Me.btnApproveBooking.Location = New System.Drawing.Point(167, 47)
        Me.btnApproveBooking.MenuManager = Me.BarManager1
        Me.btnApproveBooking.Name = "btnApproveBooking"
        Me.btnApproveBooking.Size = New System.Drawing.Size(136, 21)
        Me.btnApproveBooking.TabIndex = 1
        Me.btnApproveBooking.Text = "Approve Booking..."
        '
        'btnDenyBooking
        '
        Me.btnDenyBooking.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnDenyBooking.DropDownControl = Me.popupDenyBooking
        Me.btnDenyBooking.Image = My.Resources.Resources.navCancel16
        Me.btnDenyBooking.Location = New System.Drawing.Point(167, 25)
        Me.btnDenyBooking.MenuManager = Me.BarManager1
        Me.btnDenyBooking.Name = "btnDenyBooking"
        Me.btnDenyBooking.Size = New System.Drawing.Size(136, 21)
        Me.btnDenyBooking.TabIndex = 0
        Me.btnDenyBooking.Text = "Deny Booking..."
        '
        'tbBookingAgents
        '
        Me.tbBookingAgents.Controls.Add(Me.gridAgentModueProperties)
        Me.tbBookingAgents.Controls.Add(Me.PanelControl2)
        Me.tbBookingAgents.Controls.Add(Me.PanelControl1)
        Me.tbBookingAgents.Image = CType(resources.GetObject("tbBookingAgents.Image"), System.Drawing.Image)
        Me.tbBookingAgents.Name = "tbBookingAgents"
        Me.tbBookingAgents.Size = New System.Drawing.Size(974, 644)
        Me.tbBookingAgents.Text = "Configure properties for your agents"
        '
        'gridAgentModueProperties
        '
        Me.gridAgentModueProperties.DataSource = Me.bsBookingAgentPropertyList
        Me.gridAgentModueProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridAgentModueProperties.Location = New System.Drawing.Point(0, 68)
        Me.gridAgentModueProperties.MainView = Me.GridViewAgentModuleProperties
        Me.gridAgentModueProperties.MenuManager = Me.BarManager1
        Me.gridAgentModueProperties.Name = "gridAgentModueProperties"
        Me.gridAgentModueProperties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleRateSet, Me.RepositoryItemCheckEdit2, Me.gleDescriptionSet, Me.CheckEditWithNull})
        Me.gridAgentModueProperties.Size = New System.Drawing.Size(974, 536)
        Me.gridAgentModueProperties.TabIndex = 0
        Me.gridAgentModueProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAgentModuleProperties})
        '
        'bsBookingAgentPropertyList
        '
        '
        'GridViewAgentModuleProperties
        '
        Me.GridViewAgentModuleProperties.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewAgentModuleProperties.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewAgentModuleProperties.ColumnPanelRowHeight = 40
        Me.GridViewAgentModuleProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn41, Me.GridColumn19, Me.GridColumn8, Me.GridColumn32, Me.GridColumn50, Me.colAllowOnlineBooking})
        Me.GridViewAgentModuleProperties.GridControl = Me.gridAgentModueProperties
        Me.GridViewAgentModuleProperties.Name = "GridViewAgentModuleProperties"
        Me.GridViewAgentModuleProperties.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewAgentModuleProperties.OptionsCustomization.AllowGroup = False
        Me.GridViewAgentModuleProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAgentModuleProperties.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewAgentModuleProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewAgentModuleProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "ID"
        Me.GridColumn3.FieldName = "ID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Property"
        Me.GridColumn4.FieldName = "MCPropertyName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 192
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Rate Set"
        Me.GridColumn5.ColumnEdit = Me.gleRateSet
        Me.GridColumn5.FieldName = "MCRateSetID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        Me.GridColumn5.Width = 214
        '
        'gleRateSet
        '
        Me.gleRateSet.AutoHeight = False
        Me.gleRateSet.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleRateSet.DisplayMember = "SetName"
        Me.gleRateSet.Name = "gleRateSet"
        Me.gleRateSet.ValueMember = "ID"
        Me.gleRateSet.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn10, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "GridColumn10"
        Me.GridColumn10.FieldName = "SetName"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn41.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn41.Caption = "Use Daily Floor Rates?"
        Me.GridColumn41.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn41.FieldName = "UseDailyFloorRates"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.FixedWidth = True
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 2
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Description Set"
        Me.GridColumn19.ColumnEdit = Me.gleDescriptionSet
        Me.GridColumn19.FieldName = "DescriptionSetID"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 3
        Me.GridColumn19.Width = 245
        '
        'gleDescriptionSet
        '
        Me.gleDescriptionSet.AutoHeight = False
        Me.gleDescriptionSet.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleDescriptionSet.DisplayMember = "SetName"
        Me.gleDescriptionSet.Name = "gleDescriptionSet"
        Me.gleDescriptionSet.ValueMember = "ID"
        Me.gleDescriptionSet.View = Me.RepositoryItemGridLookUpEdit2View
        '
        'RepositoryItemGridLookUpEdit2View
        '
        Me.RepositoryItemGridLookUpEdit2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20})
        Me.RepositoryItemGridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit2View.Name = "RepositoryItemGridLookUpEdit2View"
        Me.RepositoryItemGridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit2View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn20, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Set Name"
        Me.GridColumn20.FieldName = "SetName"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn8.Caption = "Enable Property?"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn8.FieldName = "MCEnableProperty"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn32.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn32.Caption = "Inc Mandatory Extras?"
        Me.GridColumn32.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn32.FieldName = "IncludeMandatoryExtras"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.FixedWidth = True
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 4
        Me.GridColumn32.Width = 80
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "Property ID"
        Me.GridColumn50.FieldName = "PropertyID"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        '
        'colAllowOnlineBooking
        '
        Me.colAllowOnlineBooking.AppearanceHeader.Options.UseTextOptions = True
        Me.colAllowOnlineBooking.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAllowOnlineBooking.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colAllowOnlineBooking.Caption = "Allow online booking?"
        Me.colAllowOnlineBooking.ColumnEdit = Me.CheckEditWithNull
        Me.colAllowOnlineBooking.FieldName = "AllowOnlineBooking"
        Me.colAllowOnlineBooking.Name = "colAllowOnlineBooking"
        Me.colAllowOnlineBooking.OptionsColumn.FixedWidth = True
        Me.colAllowOnlineBooking.ToolTip = "If Rental Exchange is enabled, this option allows you to specify that the agent c" &
            "an or cannot take online bookings for this property."
        Me.colAllowOnlineBooking.Visible = True
        Me.colAllowOnlineBooking.VisibleIndex = 6
        Me.colAllowOnlineBooking.Width = 80
        '
        'CheckEditWithNull
        '
        Me.CheckEditWithNull.AllowGrayed = True
        Me.CheckEditWithNull.AutoHeight = False
        Me.CheckEditWithNull.Caption = "Check"
        Me.CheckEditWithNull.Name = "CheckEditWithNull"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.gleAgent)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(974, 68)
        Me.PanelControl2.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Padding = New System.Windows.Forms.Padding(4)
        Me.LabelControl5.Size = New System.Drawing.Size(974, 32)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "If you are a supplier and have agents, use this screen to add your properties to " &
            "each agent account and set the rates. To add and remove agents, please contact " &
            "Cylavio."
        '
        'gleAgent
        '
        Me.gleAgent.Location = New System.Drawing.Point(105, 38)
        Me.gleAgent.MenuManager = Me.BarManager1
        Me.gleAgent.Name = "gleAgent"
        Me.gleAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAgent.Properties.DisplayMember = "Company"
        Me.gleAgent.Properties.NullText = "Select Agent"
        Me.gleAgent.Properties.ValueMember = "ID"
        Me.gleAgent.Properties.View = Me.GridLookUpEdit1View
        Me.gleAgent.Size = New System.Drawing.Size(306, 20)
        Me.gleAgent.TabIndex = 2
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCompany, Me.colID})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCompany, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colCompany
        '
        Me.colCompany.Caption = "Agent"
        Me.colCompany.FieldName = "Company"
        Me.colCompany.Name = "colCompany"
        Me.colCompany.OptionsColumn.ShowCaption = False
        Me.colCompany.Visible = True
        Me.colCompany.VisibleIndex = 0
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.ShowCaption = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(20, 39)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Select agent"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnAutoSetupAgentProperties)
        Me.PanelControl1.Controls.Add(Me.btnRemoveProperty)
        Me.PanelControl1.Controls.Add(Me.ddbAddNewProperties)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 604)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(974, 40)
        Me.PanelControl1.TabIndex = 3
        '
        'btnAutoSetupAgentProperties
        '
        Me.btnAutoSetupAgentProperties.Image = My.Resources.Resources.ImportDescriptions
        Me.btnAutoSetupAgentProperties.Location = New System.Drawing.Point(382, 6)
        Me.btnAutoSetupAgentProperties.Name = "btnAutoSetupAgentProperties"
        Me.btnAutoSetupAgentProperties.Size = New System.Drawing.Size(97, 28)
        Me.btnAutoSetupAgentProperties.TabIndex = 2
        Me.btnAutoSetupAgentProperties.Text = "Auto Setup"
        Me.btnAutoSetupAgentProperties.Visible = False
        '
        'btnRemoveProperty
        '
        Me.btnRemoveProperty.Enabled = False
        Me.btnRemoveProperty.Image = My.Resources.Resources.navCancel16
        Me.btnRemoveProperty.Location = New System.Drawing.Point(20, 8)
        Me.btnRemoveProperty.Name = "btnRemoveProperty"
        Me.btnRemoveProperty.Size = New System.Drawing.Size(120, 24)
        Me.btnRemoveProperty.TabIndex = 1
        Me.btnRemoveProperty.Text = "Remove Property"
        '
        'ddbAddNewProperties
        '
        Me.ddbAddNewProperties.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.ddbAddNewProperties.DropDownControl = Me.popupAddProperty
        Me.ddbAddNewProperties.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.ddbAddNewProperties.Location = New System.Drawing.Point(158, 8)
        Me.ddbAddNewProperties.MenuManager = Me.BarManager1
        Me.ddbAddNewProperties.Name = "ddbAddNewProperties"
        Me.ddbAddNewProperties.Size = New System.Drawing.Size(120, 24)
        Me.ddbAddNewProperties.TabIndex = 0
        Me.ddbAddNewProperties.Text = "Add Property"
        '
        'popupAddProperty
        '
        Me.popupAddProperty.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddProperty.Controls.Add(Me.grdAddAgentProperty)
        Me.popupAddProperty.Controls.Add(Me.PanelControl4)
        Me.popupAddProperty.Location = New System.Drawing.Point(1035, 292)
        Me.popupAddProperty.Manager = Me.BarManager1
        Me.popupAddProperty.Name = "popupAddProperty"
        Me.popupAddProperty.ShowCloseButton = True
        Me.popupAddProperty.ShowSizeGrip = True
        Me.popupAddProperty.Size = New System.Drawing.Size(195, 322)
        Me.popupAddProperty.TabIndex = 12
        Me.popupAddProperty.Visible = False
        '
        'grdAddAgentProperty
        '
        Me.grdAddAgentProperty.DataSource = Me.bsAddPropertyList
        Me.grdAddAgentProperty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAddAgentProperty.Location = New System.Drawing.Point(0, 0)
        Me.grdAddAgentProperty.MainView = Me.GridViewAddAgentProperty
        Me.grdAddAgentProperty.MenuManager = Me.BarManager1
        Me.grdAddAgentProperty.Name = "grdAddAgentProperty"
        Me.grdAddAgentProperty.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3})
        Me.grdAddAgentProperty.Size = New System.Drawing.Size(195, 295)
        Me.grdAddAgentProperty.TabIndex = 1
        Me.grdAddAgentProperty.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAddAgentProperty})
        '
        'bsAddPropertyList
        '
        '
        'GridViewAddAgentProperty
        '
        Me.GridViewAddAgentProperty.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7})
        Me.GridViewAddAgentProperty.GridControl = Me.grdAddAgentProperty
        Me.GridViewAddAgentProperty.Name = "GridViewAddAgentProperty"
        Me.GridViewAddAgentProperty.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewAddAgentProperty.OptionsCustomization.AllowGroup = False
        Me.GridViewAddAgentProperty.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewAddAgentProperty.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAddAgentProperty.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewAddAgentProperty.OptionsView.ShowAutoFilterRow = True
        Me.GridViewAddAgentProperty.OptionsView.ShowColumnHeaders = False
        Me.GridViewAddAgentProperty.OptionsView.ShowGroupPanel = False
        Me.GridViewAddAgentProperty.OptionsView.ShowIndicator = False
        Me.GridViewAddAgentProperty.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Selected"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn6.FieldName = "Selected"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.FixedWidth = True
        Me.GridColumn6.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 20
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "MCPropertyName"
        Me.GridColumn7.FieldName = "MCPropertyName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 157
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnAssignPropertiesToAgent)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 295)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(195, 27)
        Me.PanelControl4.TabIndex = 0
        '
        'btnAssignPropertiesToAgent
        '
        Me.btnAssignPropertiesToAgent.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAssignPropertiesToAgent.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.btnAssignPropertiesToAgent.Location = New System.Drawing.Point(123, 0)
        Me.btnAssignPropertiesToAgent.Name = "btnAssignPropertiesToAgent"
        Me.btnAssignPropertiesToAgent.Size = New System.Drawing.Size(72, 27)
        Me.btnAssignPropertiesToAgent.TabIndex = 3
        Me.btnAssignPropertiesToAgent.Text = "Add"
        '
        'tbSuppliers
        '
        Me.tbSuppliers.Controls.Add(Me.gridSupplierProperties)
        Me.tbSuppliers.Controls.Add(Me.PanelControl3)
        Me.tbSuppliers.Image = CType(resources.GetObject("tbSuppliers.Image"), System.Drawing.Image)
        Me.tbSuppliers.Name = "tbSuppliers"
        Me.tbSuppliers.Size = New System.Drawing.Size(974, 644)
        Me.tbSuppliers.Text = "Configure properties from your suppliers"
        '
        'gridSupplierProperties
        '
        Me.gridSupplierProperties.DataSource = Me.bsSupplierPropertyList
        Me.gridSupplierProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSupplierProperties.Location = New System.Drawing.Point(0, 68)
        Me.gridSupplierProperties.MainView = Me.GridViewSupplierProperties
        Me.gridSupplierProperties.MenuManager = Me.BarManager1
        Me.gridSupplierProperties.Name = "gridSupplierProperties"
        Me.gridSupplierProperties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemGridLookUpEdit1, Me.RepositoryItemCheckEdit4, Me.txt50})
        Me.gridSupplierProperties.Size = New System.Drawing.Size(974, 576)
        Me.gridSupplierProperties.TabIndex = 6
        Me.gridSupplierProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSupplierProperties})
        '
        'bsSupplierPropertyList
        '
        '
        'GridViewSupplierProperties
        '
        Me.GridViewSupplierProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn11, Me.GridColumn18, Me.GridColumn17, Me.GridColumn12, Me.GridColumn14, Me.GridColumn51})
        Me.GridViewSupplierProperties.GridControl = Me.gridSupplierProperties
        Me.GridViewSupplierProperties.Name = "GridViewSupplierProperties"
        Me.GridViewSupplierProperties.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewSupplierProperties.OptionsCustomization.AllowGroup = False
        Me.GridViewSupplierProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewSupplierProperties.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewSupplierProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewSupplierProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "ID"
        Me.GridColumn9.FieldName = "ID"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        Me.GridColumn9.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Property"
        Me.GridColumn11.FieldName = "MCPropertyName"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 573
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Daily Markup"
        Me.GridColumn18.FieldName = "AgentDailyMarkup"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.FixedWidth = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 1
        Me.GridColumn18.Width = 90
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.Caption = "Multiplication Factor"
        Me.GridColumn17.FieldName = "AgentRateFactor"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.FixedWidth = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 2
        Me.GridColumn17.Width = 120
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Rate Set"
        Me.GridColumn12.ColumnEdit = Me.RepositoryItemGridLookUpEdit1
        Me.GridColumn12.FieldName = "MCRateSetID"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn12.Width = 265
        '
        'RepositoryItemGridLookUpEdit1
        '
        Me.RepositoryItemGridLookUpEdit1.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit1.DisplayMember = "SetName"
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.ValueMember = "ID"
        Me.RepositoryItemGridLookUpEdit1.View = Me.GridView7
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13})
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView7.OptionsView.EnableAppearanceOddRow = True
        Me.GridView7.OptionsView.ShowAutoFilterRow = True
        Me.GridView7.OptionsView.ShowColumnHeaders = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn10"
        Me.GridColumn13.FieldName = "SetName"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.Caption = "Enable Property?"
        Me.GridColumn14.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.GridColumn14.FieldName = "AgentEnableProperty"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.FixedWidth = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 3
        Me.GridColumn14.Width = 105
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "Property ID"
        Me.GridColumn51.FieldName = "PropertyID"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.AllowEdit = False
        '
        'txt50
        '
        Me.txt50.AutoHeight = False
        Me.txt50.MaxLength = 50
        Me.txt50.Name = "txt50"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.gleSupplier)
        Me.PanelControl3.Controls.Add(Me.LabelControl7)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(974, 68)
        Me.PanelControl3.TabIndex = 5
        '
        'gleSupplier
        '
        Me.gleSupplier.EditValue = 0
        Me.gleSupplier.Location = New System.Drawing.Point(105, 38)
        Me.gleSupplier.MenuManager = Me.BarManager1
        Me.gleSupplier.Name = "gleSupplier"
        Me.gleSupplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleSupplier.Properties.DisplayMember = "Company"
        Me.gleSupplier.Properties.ValueMember = "MCUserID"
        Me.gleSupplier.Properties.View = Me.GridView5
        Me.gleSupplier.Size = New System.Drawing.Size(306, 20)
        Me.gleSupplier.TabIndex = 5
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn16})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowColumnHeaders = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn15, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Agent"
        Me.GridColumn15.FieldName = "Company"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.ShowCaption = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "ID"
        Me.GridColumn16.FieldName = "ID"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.ShowCaption = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(20, 39)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Select supplier"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Padding = New System.Windows.Forms.Padding(4)
        Me.LabelControl6.Size = New System.Drawing.Size(974, 32)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "If you are an agent, use this screen to manage the properties assigned to you by " &
            "your suppliers"
        '
        'tbReports
        '
        Me.tbReports.Controls.Add(Me.tabReports)
        Me.tbReports.Controls.Add(Me.PanelControl5)
        Me.tbReports.Image = CType(resources.GetObject("tbReports.Image"), System.Drawing.Image)
        Me.tbReports.Name = "tbReports"
        Me.tbReports.Size = New System.Drawing.Size(974, 644)
        Me.tbReports.Text = "Reports"
        '
        'tabReports
        '
        Me.tabReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabReports.Location = New System.Drawing.Point(0, 0)
        Me.tabReports.Name = "tabReports"
        Me.tabReports.SelectedTabPage = Me.tbMCViewAgentBookings
        Me.tabReports.Size = New System.Drawing.Size(974, 585)
        Me.tabReports.TabIndex = 0
        Me.tabReports.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbMCViewAgentBookings, Me.tbAgentViewBookings})
        '
        'tbMCViewAgentBookings
        '
        Me.tbMCViewAgentBookings.Controls.Add(Me.GridBookingsMadeByAgents)
        Me.tbMCViewAgentBookings.Image = CType(resources.GetObject("tbMCViewAgentBookings.Image"), System.Drawing.Image)
        Me.tbMCViewAgentBookings.Name = "tbMCViewAgentBookings"
        Me.tbMCViewAgentBookings.Size = New System.Drawing.Size(968, 554)
        Me.tbMCViewAgentBookings.Text = "Bookings made by your agents"
        '
        'GridBookingsMadeByAgents
        '
        Me.GridBookingsMadeByAgents.DataSource = Me.BSBookingsMadeByAgents
        Me.GridBookingsMadeByAgents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBookingsMadeByAgents.Location = New System.Drawing.Point(0, 0)
        Me.GridBookingsMadeByAgents.MainView = Me.GridViewBookingsMadeByAgents
        Me.GridBookingsMadeByAgents.MenuManager = Me.BarManager1
        Me.GridBookingsMadeByAgents.Name = "GridBookingsMadeByAgents"
        Me.GridBookingsMadeByAgents.Size = New System.Drawing.Size(968, 554)
        Me.GridBookingsMadeByAgents.TabIndex = 1
        Me.GridBookingsMadeByAgents.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookingsMadeByAgents})
        '
        'BSBookingsMadeByAgents
        '
        '
        'GridViewBookingsMadeByAgents
        '
        Me.GridViewBookingsMadeByAgents.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21, Me.GridColumn22, Me.colPropertyAddress1, Me.colVillaID, Me.GridColumn23, Me.GridColumn24, Me.colNights, Me.colName, Me.colReferrerPaid, Me.colDateAdded, Me.colNetRentalRate, Me.colAgentRentalRate, Me.colAgentBookingPaymentTakenBy, Me.colAgentName, Me.colMCName, Me.colAgentCommission})
        Me.GridViewBookingsMadeByAgents.GridControl = Me.GridBookingsMadeByAgents
        Me.GridViewBookingsMadeByAgents.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AgentCommission", Me.colAgentCommission, "")})
        Me.GridViewBookingsMadeByAgents.Name = "GridViewBookingsMadeByAgents"
        Me.GridViewBookingsMadeByAgents.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBookingsMadeByAgents.OptionsBehavior.Editable = False
        Me.GridViewBookingsMadeByAgents.OptionsView.ColumnAutoWidth = False
        Me.GridViewBookingsMadeByAgents.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookingsMadeByAgents.OptionsView.ShowFooter = True
        Me.GridViewBookingsMadeByAgents.OptionsView.ShowGroupedColumns = True
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Booking Ref"
        Me.GridColumn21.FieldName = "ID"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 2
        Me.GridColumn21.Width = 82
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Property"
        Me.GridColumn22.FieldName = "MCPropertyName"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 3
        Me.GridColumn22.Width = 109
        '
        'colPropertyAddress1
        '
        Me.colPropertyAddress1.Caption = "Property Address"
        Me.colPropertyAddress1.FieldName = "PropertyAddress1"
        Me.colPropertyAddress1.Name = "colPropertyAddress1"
        Me.colPropertyAddress1.Width = 142
        '
        'colVillaID
        '
        Me.colVillaID.Caption = "Property ID"
        Me.colVillaID.FieldName = "VillaID"
        Me.colVillaID.Name = "colVillaID"
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Arrival"
        Me.GridColumn23.FieldName = "DateFrom"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 4
        Me.GridColumn23.Width = 89
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Departure"
        Me.GridColumn24.FieldName = "DateTo"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 5
        Me.GridColumn24.Width = 93
        '
        'colNights
        '
        Me.colNights.AppearanceCell.Options.UseTextOptions = True
        Me.colNights.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.AppearanceHeader.Options.UseTextOptions = True
        Me.colNights.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.FieldName = "Nights"
        Me.colNights.Name = "colNights"
        Me.colNights.Visible = True
        Me.colNights.VisibleIndex = 6
        Me.colNights.Width = 52
        '
        'colName
        '
        Me.colName.Caption = "Guest"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 7
        Me.colName.Width = 108
        '
        'colReferrerPaid
        '
        Me.colReferrerPaid.FieldName = "ReferrerPaid"
        Me.colReferrerPaid.Name = "colReferrerPaid"
        '
        'colDateAdded
        '
        Me.colDateAdded.Caption = "Date Booked"
        Me.colDateAdded.FieldName = "DateAdded"
        Me.colDateAdded.Name = "colDateAdded"
        Me.colDateAdded.Visible = True
        Me.colDateAdded.VisibleIndex = 1
        Me.colDateAdded.Width = 100
        '
        'colNetRentalRate
        '
        Me.colNetRentalRate.AppearanceCell.Options.UseTextOptions = True
        Me.colNetRentalRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colNetRentalRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colNetRentalRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colNetRentalRate.Caption = "Net Rental Rate"
        Me.colNetRentalRate.DisplayFormat.FormatString = "0.00"
        Me.colNetRentalRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNetRentalRate.FieldName = "NetRentalRate"
        Me.colNetRentalRate.Name = "colNetRentalRate"
        Me.colNetRentalRate.Visible = True
        Me.colNetRentalRate.VisibleIndex = 8
        Me.colNetRentalRate.Width = 120
        '
        'colAgentRentalRate
        '
        Me.colAgentRentalRate.AppearanceCell.Options.UseTextOptions = True
        Me.colAgentRentalRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAgentRentalRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colAgentRentalRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAgentRentalRate.Caption = "Agent Rental Rate"
        Me.colAgentRentalRate.DisplayFormat.FormatString = "0.00"
        Me.colAgentRentalRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAgentRentalRate.FieldName = "BaseRentalAmount"
        Me.colAgentRentalRate.Name = "colAgentRentalRate"
        Me.colAgentRentalRate.Visible = True
        Me.colAgentRentalRate.VisibleIndex = 9
        Me.colAgentRentalRate.Width = 135
        '
        'colAgentBookingPaymentTakenBy
        '
        Me.colAgentBookingPaymentTakenBy.FieldName = "AgentBookingPaymentTakenBy"
        Me.colAgentBookingPaymentTakenBy.Name = "colAgentBookingPaymentTakenBy"
        Me.colAgentBookingPaymentTakenBy.OptionsColumn.ShowInCustomizationForm = False
        '
        'colAgentName
        '
        Me.colAgentName.Caption = "Agent Name"
        Me.colAgentName.FieldName = "AgentName"
        Me.colAgentName.Name = "colAgentName"
        '
        'colMCName
        '
        Me.colMCName.Caption = "Agent"
        Me.colMCName.FieldName = "MCName"
        Me.colMCName.Name = "colMCName"
        Me.colMCName.Visible = True
        Me.colMCName.VisibleIndex = 0
        Me.colMCName.Width = 101
        '
        'colAgentCommission
        '
        Me.colAgentCommission.AppearanceCell.Options.UseTextOptions = True
        Me.colAgentCommission.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAgentCommission.AppearanceHeader.Options.UseTextOptions = True
        Me.colAgentCommission.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAgentCommission.Caption = "Agent Commission"
        Me.colAgentCommission.DisplayFormat.FormatString = "0.00"
        Me.colAgentCommission.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAgentCommission.FieldName = "AgentCommission"
        Me.colAgentCommission.Name = "colAgentCommission"
        Me.colAgentCommission.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colAgentCommission.Visible = True
        Me.colAgentCommission.VisibleIndex = 10
        Me.colAgentCommission.Width = 112
        '
        'tbAgentViewBookings
        '
        Me.tbAgentViewBookings.Controls.Add(Me.GridBookingsMadeForSuppliers)
        Me.tbAgentViewBookings.Image = CType(resources.GetObject("tbAgentViewBookings.Image"), System.Drawing.Image)
        Me.tbAgentViewBookings.Name = "tbAgentViewBookings"
        Me.tbAgentViewBookings.Size = New System.Drawing.Size(968, 554)
        Me.tbAgentViewBookings.Text = "Bookings you have made for your suppliers"
        '
        'GridBookingsMadeForSuppliers
        '
        Me.GridBookingsMadeForSuppliers.DataSource = Me.BSBookingsMadeForSuppliers
        Me.GridBookingsMadeForSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBookingsMadeForSuppliers.Location = New System.Drawing.Point(0, 0)
        Me.GridBookingsMadeForSuppliers.MainView = Me.GridViewBookingsMadeForSuppliers
        Me.GridBookingsMadeForSuppliers.MenuManager = Me.BarManager1
        Me.GridBookingsMadeForSuppliers.Name = "GridBookingsMadeForSuppliers"
        Me.GridBookingsMadeForSuppliers.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txt15})
        Me.GridBookingsMadeForSuppliers.Size = New System.Drawing.Size(968, 554)
        Me.GridBookingsMadeForSuppliers.TabIndex = 2
        Me.GridBookingsMadeForSuppliers.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookingsMadeForSuppliers})
        '
        'BSBookingsMadeForSuppliers
        '
        '
        'GridViewBookingsMadeForSuppliers
        '
        Me.GridViewBookingsMadeForSuppliers.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.colSupplierName, Me.colSupplier, Me.GridColumn40, Me.GridColumn38})
        Me.GridViewBookingsMadeForSuppliers.GridControl = Me.GridBookingsMadeForSuppliers
        Me.GridViewBookingsMadeForSuppliers.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AgentCommission", Me.GridColumn40, "")})
        Me.GridViewBookingsMadeForSuppliers.Name = "GridViewBookingsMadeForSuppliers"
        Me.GridViewBookingsMadeForSuppliers.OptionsView.ColumnAutoWidth = False
        Me.GridViewBookingsMadeForSuppliers.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookingsMadeForSuppliers.OptionsView.ShowFooter = True
        Me.GridViewBookingsMadeForSuppliers.OptionsView.ShowGroupedColumns = True
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Cylavio Booking Ref"
        Me.GridColumn25.FieldName = "ID"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.AllowFocus = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 2
        Me.GridColumn25.Width = 109
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Property"
        Me.GridColumn26.FieldName = "MCPropertyName"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 4
        Me.GridColumn26.Width = 109
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Property ID"
        Me.GridColumn27.FieldName = "VillaID"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsColumn.AllowFocus = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Arrival"
        Me.GridColumn28.FieldName = "DateFrom"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.AllowFocus = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 5
        Me.GridColumn28.Width = 89
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Departure"
        Me.GridColumn29.FieldName = "DateTo"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.AllowFocus = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 6
        Me.GridColumn29.Width = 93
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn30.FieldName = "Nights"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.OptionsColumn.AllowFocus = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 7
        Me.GridColumn30.Width = 52
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Guest"
        Me.GridColumn31.FieldName = "Name"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.OptionsColumn.AllowFocus = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 8
        Me.GridColumn31.Width = 108
        '
        'GridColumn33
        '
        Me.GridColumn33.FieldName = "ReferrerPaid"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowEdit = False
        Me.GridColumn33.OptionsColumn.AllowFocus = False
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Date Booked"
        Me.GridColumn34.FieldName = "DateAdded"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.OptionsColumn.AllowFocus = False
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 1
        Me.GridColumn34.Width = 100
        '
        'GridColumn35
        '
        Me.GridColumn35.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn35.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn35.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn35.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn35.Caption = "Net Rental Rate"
        Me.GridColumn35.DisplayFormat.FormatString = "0.00"
        Me.GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn35.FieldName = "NetRentalRate"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowEdit = False
        Me.GridColumn35.OptionsColumn.AllowFocus = False
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 9
        Me.GridColumn35.Width = 120
        '
        'GridColumn36
        '
        Me.GridColumn36.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn36.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn36.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn36.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn36.Caption = "Agent Rental Rate"
        Me.GridColumn36.DisplayFormat.FormatString = "0.00"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn36.FieldName = "BaseRentalAmount"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowEdit = False
        Me.GridColumn36.OptionsColumn.AllowFocus = False
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 10
        Me.GridColumn36.Width = 135
        '
        'GridColumn37
        '
        Me.GridColumn37.FieldName = "AgentBookingPaymentTakenBy"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.OptionsColumn.AllowFocus = False
        Me.GridColumn37.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSupplierName
        '
        Me.colSupplierName.Caption = "Supplier Name"
        Me.colSupplierName.FieldName = "MCContactName"
        Me.colSupplierName.Name = "colSupplierName"
        Me.colSupplierName.OptionsColumn.AllowEdit = False
        Me.colSupplierName.OptionsColumn.AllowFocus = False
        '
        'colSupplier
        '
        Me.colSupplier.Caption = "Supplier"
        Me.colSupplier.FieldName = "MCName"
        Me.colSupplier.Name = "colSupplier"
        Me.colSupplier.OptionsColumn.AllowEdit = False
        Me.colSupplier.OptionsColumn.AllowFocus = False
        Me.colSupplier.Visible = True
        Me.colSupplier.VisibleIndex = 0
        Me.colSupplier.Width = 101
        '
        'GridColumn40
        '
        Me.GridColumn40.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn40.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn40.Caption = "Agent Commission"
        Me.GridColumn40.DisplayFormat.FormatString = "0.00"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "AgentCommission"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.OptionsColumn.AllowFocus = False
        Me.GridColumn40.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 11
        Me.GridColumn40.Width = 112
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Agent Booking Ref"
        Me.GridColumn38.ColumnEdit = Me.txt15
        Me.GridColumn38.FieldName = "AgentBookingRef"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 3
        Me.GridColumn38.Width = 112
        '
        'txt15
        '
        Me.txt15.AutoHeight = False
        Me.txt15.MaxLength = 15
        Me.txt15.Name = "txt15"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl10)
        Me.PanelControl5.Controls.Add(Me.radArrivalOrAdded)
        Me.PanelControl5.Controls.Add(Me.btnPrintReport)
        Me.PanelControl5.Controls.Add(Me.btnRefreshReport)
        Me.PanelControl5.Controls.Add(Me.dteEnd)
        Me.PanelControl5.Controls.Add(Me.dteStart)
        Me.PanelControl5.Controls.Add(Me.LabelControl9)
        Me.PanelControl5.Controls.Add(Me.LabelControl8)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(0, 585)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(974, 59)
        Me.PanelControl5.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(547, 7)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(257, 13)
        Me.LabelControl10.TabIndex = 7
        Me.LabelControl10.Text = "Double-click a booking to view Total Booking Summary"
        '
        'radArrivalOrAdded
        '
        Me.radArrivalOrAdded.EditValue = True
        Me.radArrivalOrAdded.Location = New System.Drawing.Point(4, 5)
        Me.radArrivalOrAdded.MenuManager = Me.BarManager1
        Me.radArrivalOrAdded.Name = "radArrivalOrAdded"
        Me.radArrivalOrAdded.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Bookings Made Between:"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Arrival Date Between:")})
        Me.radArrivalOrAdded.Size = New System.Drawing.Size(171, 49)
        Me.radArrivalOrAdded.TabIndex = 6
        '
        'btnPrintReport
        '
        Me.btnPrintReport.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintReport.Location = New System.Drawing.Point(625, 27)
        Me.btnPrintReport.Name = "btnPrintReport"
        Me.btnPrintReport.Size = New System.Drawing.Size(65, 22)
        Me.btnPrintReport.TabIndex = 5
        Me.btnPrintReport.Text = "Print"
        '
        'btnRefreshReport
        '
        Me.btnRefreshReport.Image = My.Resources.Resources.navRefresh16
        Me.btnRefreshReport.Location = New System.Drawing.Point(547, 27)
        Me.btnRefreshReport.Name = "btnRefreshReport"
        Me.btnRefreshReport.Size = New System.Drawing.Size(65, 22)
        Me.btnRefreshReport.TabIndex = 4
        Me.btnRefreshReport.Text = "Refresh"
        '
        'dteEnd
        '
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(380, 27)
        Me.dteEnd.MenuManager = Me.BarManager1
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEnd.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteEnd.Size = New System.Drawing.Size(154, 20)
        Me.dteEnd.TabIndex = 3
        '
        'dteStart
        '
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(191, 27)
        Me.dteStart.MenuManager = Me.BarManager1
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteStart.Size = New System.Drawing.Size(154, 20)
        Me.dteStart.TabIndex = 2
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(380, 6)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Text = "End Date"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(191, 6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "Start Date"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuApproveBooking), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuDenyBooking), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTotalBookingSummary, True), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuClose, True)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'panelSuperSites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupAddProperty)
        Me.Controls.Add(Me.popupApproveBooking)
        Me.Controls.Add(Me.popupDenyBooking)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelSuperSites"
        Me.Size = New System.Drawing.Size(1423, 879)
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgentPW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookingAgents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.tbSuperSiteBookingAgents.ResumeLayout(False)
        CType(Me.GridSuperSiteAgents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSupersiteAgents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSuperSiteAgents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCCommissionPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleBookingCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookingCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupApproveBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupApproveBooking.ResumeLayout(False)
        CType(Me.ckNotifyAgentApprove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupDenyBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupDenyBooking.ResumeLayout(False)
        CType(Me.ckNotifyAgentDelete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.tabAgents.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.tabAgentBookings.ResumeLayout(False)
        CType(Me.GridControlPendingAgentBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAgentBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPendingAgentBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEditQuoteType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.tbBookingAgents.ResumeLayout(False)
        CType(Me.gridAgentModueProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsBookingAgentPropertyList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentModuleProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleRateSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleDescriptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditWithNull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.gleAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.popupAddProperty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddProperty.ResumeLayout(False)
        CType(Me.grdAddAgentProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsAddPropertyList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAddAgentProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.tbSuppliers.ResumeLayout(False)
        CType(Me.gridSupplierProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSupplierPropertyList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSupplierProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.gleSupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbReports.ResumeLayout(False)
        CType(Me.tabReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReports.ResumeLayout(False)
        Me.tbMCViewAgentBookings.ResumeLayout(False)
        CType(Me.GridBookingsMadeByAgents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookingsMadeByAgents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookingsMadeByAgents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbAgentViewBookings.ResumeLayout(False)
        CType(Me.GridBookingsMadeForSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookingsMadeForSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookingsMadeForSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.radArrivalOrAdded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
