Partial Class PanelCreditCardProcessing
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelCreditCardProcessing))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpCardsAccepted = New DevExpress.XtraEditors.GroupControl()
        Me.gridCCList = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCardType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPercentage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.tabCCControls = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCardPayments = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdPayments = New DevExpress.XtraGrid.GridControl()
        Me.GridViewPayments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSubmittedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colGuest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProperty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbStatus = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbType = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArrive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInEscrow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colInGuestPayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtGridAmount = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuthCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabPaymentDetails = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCCDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnAssignToBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBookingID = New DevExpress.XtraEditors.TextEdit()
        Me.txtExpiry = New DevExpress.XtraEditors.TextEdit()
        Me.grdType = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.gridTransactionType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.btnCCLink = New DevExpress.XtraEditors.DropDownButton()
        Me.popupCardLink = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnCCCopyToClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.lnkCCPaymentLink = New System.Windows.Forms.LinkLabel()
        Me.txtCCAmount = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.radCCPaymentType = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCardAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.txtNameOnCard = New DevExpress.XtraEditors.TextEdit()
        Me.txtSecurityCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtCardNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtCardType = New DevExpress.XtraEditors.TextEdit()
        Me.txtGuestName = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabGuestDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtComments = New DevExpress.XtraEditors.MemoEdit()
        Me.dteStatusDate = New DevExpress.XtraEditors.DateEdit()
        Me.grdStatus = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtArrivalDate = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtGuestName2 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlDeleteAndComment = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddComment = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.grpPrint = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.radPrint = New DevExpress.XtraEditors.RadioGroup()
        Me.grpEscrow = New DevExpress.XtraEditors.GroupControl()
        Me.ckDeductCardFees = New DevExpress.XtraEditors.CheckEdit()
        Me.btnEnterIntoAccount = New DevExpress.XtraEditors.DropDownButton()
        Me.popupEnterIntoAccount = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.txtEscrowDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dteEscrowDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDatePick = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnProcessIntoEscrow = New DevExpress.XtraEditors.SimpleButton()
        Me.txtEscrowAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ckAddGuestPayment = New DevExpress.XtraEditors.CheckEdit()
        Me.ckApplyToOwnerAccount = New DevExpress.XtraEditors.CheckEdit()
        Me.grpMerchantButtons = New DevExpress.XtraEditors.GroupControl()
        Me.btnDeclineLive = New DevExpress.XtraEditors.DropDownButton()
        Me.popupEmailNotifyOwner = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.ckProcessManually = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ckEmailGuestNotification = New DevExpress.XtraEditors.CheckEdit()
        Me.btnProcessPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.ckEmailOwnerNotification = New DevExpress.XtraEditors.CheckEdit()
        Me.btnMerchantRefund = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupRefundPayment = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.ckEmailGuestNotificationRefund = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRefundAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnProcessRefund = New DevExpress.XtraEditors.SimpleButton()
        Me.ckEmailOwnerNotificationRefund = New DevExpress.XtraEditors.CheckEdit()
        Me.btnMerchantAuthorizeOnly = New DevExpress.XtraEditors.DropDownButton()
        Me.btnMerchantTakePayment = New DevExpress.XtraEditors.DropDownButton()
        Me.grpNonMerchantButtons = New DevExpress.XtraEditors.GroupControl()
        Me.btnAuthOnly = New DevExpress.XtraEditors.DropDownButton()
        Me.btnApprove = New DevExpress.XtraEditors.DropDownButton()
        Me.btnDeclined = New DevExpress.XtraEditors.DropDownButton()
        Me.btnRefund = New DevExpress.XtraEditors.DropDownButton()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.tbEmailTemplates = New DevExpress.XtraTab.XtraTabPage()
        Me.tabEmailTemplates = New DevExpress.XtraTab.XtraTabControl()
        Me.tbRentalPaymentSubmitted = New DevExpress.XtraTab.XtraTabPage()
        Me.RentalPaymentSubmitted = New PelveNex.ccEmailTemplate()
        Me.tbSecurityDepositSubmitted = New DevExpress.XtraTab.XtraTabPage()
        Me.SecurityDepositSubmitted = New PelveNex.ccEmailTemplate()
        Me.tbPaymentApproved = New DevExpress.XtraTab.XtraTabPage()
        Me.PaymentApproved = New PelveNex.ccEmailTemplate()
        Me.tbPaymentDeclined = New DevExpress.XtraTab.XtraTabPage()
        Me.PaymentDeclined = New PelveNex.ccEmailTemplate()
        Me.tbRentalPaymentRefunded = New DevExpress.XtraTab.XtraTabPage()
        Me.RentalPaymentRefunded = New PelveNex.ccEmailTemplate()
        Me.tbSecurityDepositAuthorized = New DevExpress.XtraTab.XtraTabPage()
        Me.SecurityDepositAuthorized = New PelveNex.ccEmailTemplate()
        Me.tbSecurityDepositDeclined = New DevExpress.XtraTab.XtraTabPage()
        Me.SecurityDepositDeclined = New PelveNex.ccEmailTemplate()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.tbPaymentPageOptions = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlCCForm = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.radCCFormBehaviour = New DevExpress.XtraEditors.RadioGroup()
        Me.txtTextBelowCCForm = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTextAboveCCForm = New DevExpress.XtraEditors.MemoEdit()
        Me.ckCCScreenEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.BSCC = New System.Windows.Forms.BindingSource(Me.components)
        Me.bsCC_EmailTemplates = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSCCFormSettings = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.grpCardsAccepted, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCardsAccepted.SuspendLayout()
        CType(Me.gridCCList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCCControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCCControls.SuspendLayout()
        Me.tabCardPayments.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGridAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPaymentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPaymentDetails.SuspendLayout()
        Me.tabCCDetails.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtBookingID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExpiry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridTransactionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupCardLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupCardLink.SuspendLayout()
        CType(Me.txtCCAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radCCPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCardAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNameOnCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecurityCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCardNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCardType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGuestName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGuestDetails.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStatusDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStatusDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArrivalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGuestName2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.pnlDeleteAndComment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDeleteAndComment.SuspendLayout()
        CType(Me.grpPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPrint.SuspendLayout()
        CType(Me.radPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEscrow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEscrow.SuspendLayout()
        CType(Me.ckDeductCardFees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupEnterIntoAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEnterIntoAccount.SuspendLayout()
        CType(Me.txtEscrowDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEscrowDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEscrowDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDatePick.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEscrowAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAddGuestPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckApplyToOwnerAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMerchantButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMerchantButtons.SuspendLayout()
        CType(Me.popupEmailNotifyOwner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEmailNotifyOwner.SuspendLayout()
        CType(Me.ckProcessManually.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEmailGuestNotification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEmailOwnerNotification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupRefundPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupRefundPayment.SuspendLayout()
        CType(Me.ckEmailGuestNotificationRefund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefundAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEmailOwnerNotificationRefund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpNonMerchantButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNonMerchantButtons.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tbEmailTemplates.SuspendLayout()
        CType(Me.tabEmailTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEmailTemplates.SuspendLayout()
        Me.tbRentalPaymentSubmitted.SuspendLayout()
        Me.tbSecurityDepositSubmitted.SuspendLayout()
        Me.tbPaymentApproved.SuspendLayout()
        Me.tbPaymentDeclined.SuspendLayout()
        Me.tbRentalPaymentRefunded.SuspendLayout()
        Me.tbSecurityDepositAuthorized.SuspendLayout()
        Me.tbSecurityDepositDeclined.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPaymentPageOptions.SuspendLayout()
        CType(Me.pnlCCForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCCForm.SuspendLayout()
        CType(Me.radCCFormBehaviour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextBelowCCForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextAboveCCForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCCScreenEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsCC_EmailTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCCFormSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpCardsAccepted
        '
        Me.grpCardsAccepted.Controls.Add(Me.gridCCList)
        Me.grpCardsAccepted.Controls.Add(Me.PanelControl4)
        Me.grpCardsAccepted.Controls.Add(Me.PanelControl3)
        Me.grpCardsAccepted.Controls.Add(Me.PanelControl2)
        Me.grpCardsAccepted.Controls.Add(Me.PanelControl1)
        Me.grpCardsAccepted.Location = New System.Drawing.Point(365, 26)
        Me.grpCardsAccepted.Name = "grpCardsAccepted"
        Me.grpCardsAccepted.Size = New System.Drawing.Size(344, 305)
        Me.grpCardsAccepted.TabIndex = 5
        Me.grpCardsAccepted.Text = "Credit Cards Accepted"
        '
        'gridCCList
        '
        Me.gridCCList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridCCList.Location = New System.Drawing.Point(15, 35)
        Me.gridCCList.MainView = Me.GridView1
        Me.gridCCList.Name = "gridCCList"
        Me.gridCCList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.gridCCList.Size = New System.Drawing.Size(314, 252)
        Me.gridCCList.TabIndex = 4
        Me.gridCCList.UseEmbeddedNavigator = True
        Me.gridCCList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCardType, Me.colPercentage})
        Me.GridView1.GridControl = Me.gridCCList
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCardType, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colCardType
        '
        Me.colCardType.Caption = "Card Type"
        Me.colCardType.FieldName = "CardType"
        Me.colCardType.Name = "colCardType"
        Me.colCardType.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colCardType.Visible = True
        Me.colCardType.VisibleIndex = 0
        Me.colCardType.Width = 131
        '
        'colPercentage
        '
        Me.colPercentage.AppearanceCell.Options.UseTextOptions = True
        Me.colPercentage.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPercentage.Caption = "% Charge to Owner"
        Me.colPercentage.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colPercentage.FieldName = "Percentage"
        Me.colPercentage.Name = "colPercentage"
        Me.colPercentage.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPercentage.Visible = True
        Me.colPercentage.VisibleIndex = 1
        Me.colPercentage.Width = 109
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(329, 35)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(13, 252)
        Me.PanelControl4.TabIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(2, 35)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(13, 252)
        Me.PanelControl3.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 287)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(340, 16)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(340, 14)
        Me.PanelControl1.TabIndex = 0
        '
        'tabCCControls
        '
        Me.tabCCControls.Location = New System.Drawing.Point(0, 0)
        Me.tabCCControls.Name = "tabCCControls"
        Me.tabCCControls.SelectedTabPage = Me.tabCardPayments
        Me.tabCCControls.Size = New System.Drawing.Size(1280, 674)
        Me.tabCCControls.TabIndex = 1
        Me.tabCCControls.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCardPayments, Me.tabSettings, Me.tbEmailTemplates, Me.tbPaymentPageOptions})
        '
        'tabCardPayments
        '
        Me.tabCardPayments.Controls.Add(Me.SplitContainerControl1)
        Me.tabCardPayments.Controls.Add(Me.PanelControl5)
        Me.tabCardPayments.Image = CType(resources.GetObject("tabCardPayments.Image"), System.Drawing.Image)
        Me.tabCardPayments.Name = "tabCardPayments"
        Me.tabCardPayments.Size = New System.Drawing.Size(1274, 643)
        Me.tabCardPayments.Text = "Card Payments"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterPosition", My.MySettings.Default, "CreditCardSplitterPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdPayments)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.tabPaymentDetails)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1274, 562)
        Me.SplitContainerControl1.SplitterPosition = My.MySettings.Default.CreditCardSplitterPosition
        Me.SplitContainerControl1.TabIndex = 3
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grdPayments
        '
        Me.grdPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPayments.Location = New System.Drawing.Point(0, 0)
        Me.grdPayments.MainView = Me.GridViewPayments
        Me.grdPayments.Name = "grdPayments"
        Me.grdPayments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbStatus, Me.cmbType, Me.RepositoryItemCheckEdit1, Me.RepositoryItemDateEdit1, Me.txtGridAmount})
        Me.grdPayments.Size = New System.Drawing.Size(400, 562)
        Me.grdPayments.TabIndex = 1
        Me.grdPayments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPayments})
        '
        'GridViewPayments
        '
        Me.GridViewPayments.Appearance.FocusedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewPayments.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewPayments.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewPayments.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewPayments.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewPayments.Appearance.FocusedRow.Options.UseFont = True
        Me.GridViewPayments.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewPayments.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewPayments.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewPayments.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewPayments.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewPayments.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewPayments.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewPayments.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridViewPayments.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewPayments.Appearance.SelectedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewPayments.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewPayments.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridViewPayments.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewPayments.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewPayments.Appearance.SelectedRow.Options.UseFont = True
        Me.GridViewPayments.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewPayments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSubmittedDate, Me.colGuest, Me.colProperty, Me.colStatus, Me.colType, Me.colArrive, Me.colInEscrow, Me.colInGuestPayment, Me.colStatusDate, Me.GridColumn1, Me.GridColumn2, Me.colAuthCode})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[Status]=0 or [Status]=2"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[Status]=1 or [Status]=3 or [Status]=5"
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        StyleFormatCondition3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.colType
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Expression = "[PaymentType]=1"
        StyleFormatCondition3.Value1 = 1
        Me.GridViewPayments.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.GridViewPayments.GridControl = Me.grdPayments
        Me.GridViewPayments.Name = "GridViewPayments"
        Me.GridViewPayments.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPayments.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPayments.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewPayments.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewPayments.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewPayments.OptionsCustomization.AllowGroup = False
        Me.GridViewPayments.OptionsMenu.EnableFooterMenu = False
        Me.GridViewPayments.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.GridViewPayments.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewPayments.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPayments.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewPayments.OptionsView.ShowAutoFilterRow = True
        Me.GridViewPayments.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewPayments.OptionsView.ShowGroupedColumns = True
        Me.GridViewPayments.OptionsView.ShowGroupPanel = False
        '
        'colSubmittedDate
        '
        Me.colSubmittedDate.Caption = "Submitted"
        Me.colSubmittedDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colSubmittedDate.FieldName = "DateAdded"
        Me.colSubmittedDate.Name = "colSubmittedDate"
        Me.colSubmittedDate.OptionsColumn.AllowEdit = False
        Me.colSubmittedDate.OptionsColumn.AllowFocus = False
        Me.colSubmittedDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colSubmittedDate.Visible = True
        Me.colSubmittedDate.VisibleIndex = 0
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colGuest
        '
        Me.colGuest.Caption = "Guest"
        Me.colGuest.FieldName = "GuestName"
        Me.colGuest.Name = "colGuest"
        Me.colGuest.OptionsColumn.AllowEdit = False
        Me.colGuest.OptionsColumn.AllowFocus = False
        Me.colGuest.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colGuest.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.List
        Me.colGuest.Visible = True
        Me.colGuest.VisibleIndex = 1
        '
        'colProperty
        '
        Me.colProperty.Caption = "Property"
        Me.colProperty.FieldName = "MCPropertyName"
        Me.colProperty.Name = "colProperty"
        Me.colProperty.OptionsColumn.AllowEdit = False
        Me.colProperty.OptionsColumn.AllowFocus = False
        Me.colProperty.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colProperty.Visible = True
        Me.colProperty.VisibleIndex = 4
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.ColumnEdit = Me.cmbStatus
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.OptionsColumn.AllowFocus = False
        Me.colStatus.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 2
        '
        'cmbStatus
        '
        Me.cmbStatus.AutoHeight = False
        Me.cmbStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.DisplayMember = "Status"
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.PopupFormSize = New System.Drawing.Size(75, 40)
        Me.cmbStatus.ValueMember = "ID"
        Me.cmbStatus.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsCustomization.AllowFilter = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "GridColumn11"
        Me.GridColumn11.FieldName = "Status"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        '
        'colType
        '
        Me.colType.Caption = "Type"
        Me.colType.ColumnEdit = Me.cmbType
        Me.colType.FieldName = "PaymentType"
        Me.colType.Name = "colType"
        Me.colType.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colType.Visible = True
        Me.colType.VisibleIndex = 3
        '
        'cmbType
        '
        Me.cmbType.AutoHeight = False
        Me.cmbType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbType.DisplayMember = "Type"
        Me.cmbType.Name = "cmbType"
        Me.cmbType.PopupFormSize = New System.Drawing.Size(75, 30)
        Me.cmbType.PopupSizeable = False
        Me.cmbType.ValueMember = "ID"
        Me.cmbType.View = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "GridColumn10"
        Me.GridColumn10.FieldName = "Type"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'colArrive
        '
        Me.colArrive.Caption = "Arrive"
        Me.colArrive.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colArrive.FieldName = "ArrivalDate"
        Me.colArrive.Name = "colArrive"
        Me.colArrive.OptionsColumn.AllowEdit = False
        Me.colArrive.OptionsColumn.AllowFocus = False
        Me.colArrive.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colArrive.Visible = True
        Me.colArrive.VisibleIndex = 5
        '
        'colInEscrow
        '
        Me.colInEscrow.Caption = "In Owner AC?"
        Me.colInEscrow.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colInEscrow.CustomizationCaption = "Entered in to Owner Account?"
        Me.colInEscrow.FieldName = "EnteredIntoEscrow"
        Me.colInEscrow.Name = "colInEscrow"
        Me.colInEscrow.OptionsColumn.AllowEdit = False
        Me.colInEscrow.OptionsColumn.AllowFocus = False
        Me.colInEscrow.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colInGuestPayment
        '
        Me.colInGuestPayment.Caption = "Entered on Booking?"
        Me.colInGuestPayment.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colInGuestPayment.CustomizationCaption = "Entered as Guest Payment on Booking?"
        Me.colInGuestPayment.FieldName = "EnteredIntoGuestPayment"
        Me.colInGuestPayment.Name = "colInGuestPayment"
        Me.colInGuestPayment.OptionsColumn.AllowEdit = False
        Me.colInGuestPayment.OptionsColumn.AllowFocus = False
        Me.colInGuestPayment.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        '
        'colStatusDate
        '
        Me.colStatusDate.Caption = "Status Date"
        Me.colStatusDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colStatusDate.FieldName = "StatusDate"
        Me.colStatusDate.Name = "colStatusDate"
        Me.colStatusDate.OptionsColumn.AllowEdit = False
        Me.colStatusDate.OptionsColumn.AllowFocus = False
        Me.colStatusDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Date
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Amount"
        Me.GridColumn1.ColumnEdit = Me.txtGridAmount
        Me.GridColumn1.DisplayFormat.FormatString = "#.00"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "Amount"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 6
        '
        'txtGridAmount
        '
        Me.txtGridAmount.AutoHeight = False
        Me.txtGridAmount.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGridAmount.Name = "txtGridAmount"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Category"
        Me.GridColumn2.CustomizationCaption = "Booking Category"
        Me.GridColumn2.FieldName = "Code"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        '
        'colAuthCode
        '
        Me.colAuthCode.Caption = "Auth Code"
        Me.colAuthCode.FieldName = "AuthCode"
        Me.colAuthCode.Name = "colAuthCode"
        '
        'tabPaymentDetails
        '
        Me.tabPaymentDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabPaymentDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPaymentDetails.Location = New System.Drawing.Point(0, 0)
        Me.tabPaymentDetails.Name = "tabPaymentDetails"
        Me.tabPaymentDetails.SelectedTabPage = Me.tabCCDetails
        Me.tabPaymentDetails.Size = New System.Drawing.Size(869, 562)
        Me.tabPaymentDetails.TabIndex = 1
        Me.tabPaymentDetails.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCCDetails, Me.tabGuestDetails})
        '
        'tabCCDetails
        '
        Me.tabCCDetails.Controls.Add(Me.LayoutControl1)
        Me.tabCCDetails.Image = My.Resources.Resources.navPadlock
        Me.tabCCDetails.Name = "tabCCDetails"
        Me.tabCCDetails.Size = New System.Drawing.Size(863, 531)
        Me.tabCCDetails.Text = "Card Details"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnAssignToBooking)
        Me.LayoutControl1.Controls.Add(Me.txtBookingID)
        Me.LayoutControl1.Controls.Add(Me.txtExpiry)
        Me.LayoutControl1.Controls.Add(Me.grdType)
        Me.LayoutControl1.Controls.Add(Me.txtAmount)
        Me.LayoutControl1.Controls.Add(Me.btnCCLink)
        Me.LayoutControl1.Controls.Add(Me.txtCardAddress)
        Me.LayoutControl1.Controls.Add(Me.txtNameOnCard)
        Me.LayoutControl1.Controls.Add(Me.txtSecurityCode)
        Me.LayoutControl1.Controls.Add(Me.txtCardNumber)
        Me.LayoutControl1.Controls.Add(Me.txtCardType)
        Me.LayoutControl1.Controls.Add(Me.txtGuestName)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(863, 531)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnAssignToBooking
        '
        Me.btnAssignToBooking.Image = CType(resources.GetObject("btnAssignToBooking.Image"), System.Drawing.Image)
        Me.btnAssignToBooking.Location = New System.Drawing.Point(698, 12)
        Me.btnAssignToBooking.Name = "btnAssignToBooking"
        Me.btnAssignToBooking.Size = New System.Drawing.Size(153, 22)
        Me.btnAssignToBooking.StyleController = Me.LayoutControl1
        Me.btnAssignToBooking.TabIndex = 20
        Me.btnAssignToBooking.Text = "Assign to Booking"
        '
        'txtBookingID
        '
        Me.txtBookingID.Location = New System.Drawing.Point(508, 12)
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Properties.ReadOnly = True
        Me.txtBookingID.Size = New System.Drawing.Size(183, 20)
        Me.txtBookingID.StyleController = Me.LayoutControl1
        Me.txtBookingID.TabIndex = 18
        '
        'txtExpiry
        '
        Me.txtExpiry.Location = New System.Drawing.Point(86, 86)
        Me.txtExpiry.Name = "txtExpiry"
        Me.txtExpiry.Properties.ReadOnly = True
        Me.txtExpiry.Size = New System.Drawing.Size(341, 20)
        Me.txtExpiry.StyleController = Me.LayoutControl1
        Me.txtExpiry.TabIndex = 17
        '
        'grdType
        '
        Me.grdType.Location = New System.Drawing.Point(650, 497)
        Me.grdType.Name = "grdType"
        Me.grdType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.grdType.Properties.DisplayMember = "Type"
        Me.grdType.Properties.ReadOnly = True
        Me.grdType.Properties.ValueMember = "ID"
        Me.grdType.Properties.View = Me.gridTransactionType
        Me.grdType.Size = New System.Drawing.Size(198, 20)
        Me.grdType.StyleController = Me.LayoutControl1
        Me.grdType.TabIndex = 16
        '
        'gridTransactionType
        '
        Me.gridTransactionType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.gridTransactionType.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gridTransactionType.Name = "gridTransactionType"
        Me.gridTransactionType.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridTransactionType.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "Type"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(86, 497)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(364, 20)
        Me.txtAmount.StyleController = Me.LayoutControl1
        Me.txtAmount.TabIndex = 15
        '
        'btnCCLink
        '
        Me.btnCCLink.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnCCLink.DropDownControl = Me.popupCardLink
        Me.btnCCLink.Location = New System.Drawing.Point(457, 497)
        Me.btnCCLink.MenuManager = Me.BarManager1
        Me.btnCCLink.Name = "btnCCLink"
        Me.btnCCLink.Size = New System.Drawing.Size(115, 22)
        Me.btnCCLink.StyleController = Me.LayoutControl1
        Me.btnCCLink.TabIndex = 19
        Me.btnCCLink.Text = "CC Link"
        '
        'popupCardLink
        '
        Me.popupCardLink.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupCardLink.Controls.Add(Me.btnCCCopyToClipboard)
        Me.popupCardLink.Controls.Add(Me.lnkCCPaymentLink)
        Me.popupCardLink.Controls.Add(Me.txtCCAmount)
        Me.popupCardLink.Controls.Add(Me.LabelControl35)
        Me.popupCardLink.Controls.Add(Me.radCCPaymentType)
        Me.popupCardLink.Controls.Add(Me.LabelControl36)
        Me.popupCardLink.Location = New System.Drawing.Point(940, 707)
        Me.popupCardLink.Manager = Me.BarManager1
        Me.popupCardLink.Name = "popupCardLink"
        Me.popupCardLink.ShowCloseButton = True
        Me.popupCardLink.Size = New System.Drawing.Size(254, 148)
        Me.popupCardLink.TabIndex = 70
        Me.popupCardLink.Visible = False
        '
        'btnCCCopyToClipboard
        '
        Me.btnCCCopyToClipboard.Image = My.Resources.Resources.navCopy16
        Me.btnCCCopyToClipboard.Location = New System.Drawing.Point(115, 94)
        Me.btnCCCopyToClipboard.Name = "btnCCCopyToClipboard"
        Me.btnCCCopyToClipboard.Size = New System.Drawing.Size(127, 25)
        Me.btnCCCopyToClipboard.TabIndex = 2
        Me.btnCCCopyToClipboard.Text = "Copy to Clipboard"
        Me.btnCCCopyToClipboard.ToolTip = "Copy the URL to the Clipboard"
        '
        'lnkCCPaymentLink
        '
        Me.lnkCCPaymentLink.AutoSize = True
        Me.lnkCCPaymentLink.Location = New System.Drawing.Point(160, 124)
        Me.lnkCCPaymentLink.Name = "lnkCCPaymentLink"
        Me.lnkCCPaymentLink.Size = New System.Drawing.Size(82, 13)
        Me.lnkCCPaymentLink.TabIndex = 4
        Me.lnkCCPaymentLink.TabStop = True
        Me.lnkCCPaymentLink.Text = "View in Browser"
        '
        'txtCCAmount
        '
        Me.txtCCAmount.Location = New System.Drawing.Point(141, 68)
        Me.txtCCAmount.MenuManager = Me.BarManager1
        Me.txtCCAmount.Name = "txtCCAmount"
        Me.txtCCAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCCAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCCAmount.Size = New System.Drawing.Size(101, 20)
        Me.txtCCAmount.TabIndex = 1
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1616, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 916)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1616, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 916)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1616, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 916)
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl35.Location = New System.Drawing.Point(21, 62)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(114, 36)
        Me.LabelControl35.TabIndex = 2
        Me.LabelControl35.Text = "Amount (blank for user definable)"
        '
        'radCCPaymentType
        '
        Me.radCCPaymentType.EditValue = 0
        Me.radCCPaymentType.Location = New System.Drawing.Point(115, 16)
        Me.radCCPaymentType.MenuManager = Me.BarManager1
        Me.radCCPaymentType.Name = "radCCPaymentType"
        Me.radCCPaymentType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Rental Payment"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Security Deposit")})
        Me.radCCPaymentType.Size = New System.Drawing.Size(127, 46)
        Me.radCCPaymentType.TabIndex = 0
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(21, 21)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl36.TabIndex = 0
        Me.LabelControl36.Text = "Payment Type"
        '
        'txtCardAddress
        '
        Me.txtCardAddress.Location = New System.Drawing.Point(86, 135)
        Me.txtCardAddress.Name = "txtCardAddress"
        Me.txtCardAddress.Properties.ReadOnly = True
        Me.txtCardAddress.Size = New System.Drawing.Size(762, 358)
        Me.txtCardAddress.StyleController = Me.LayoutControl1
        Me.txtCardAddress.TabIndex = 14
        Me.txtCardAddress.UseOptimizedRendering = True
        '
        'txtNameOnCard
        '
        Me.txtNameOnCard.Location = New System.Drawing.Point(86, 111)
        Me.txtNameOnCard.Name = "txtNameOnCard"
        Me.txtNameOnCard.Properties.ReadOnly = True
        Me.txtNameOnCard.Size = New System.Drawing.Size(762, 20)
        Me.txtNameOnCard.StyleController = Me.LayoutControl1
        Me.txtNameOnCard.TabIndex = 13
        '
        'txtSecurityCode
        '
        Me.txtSecurityCode.Location = New System.Drawing.Point(508, 86)
        Me.txtSecurityCode.Name = "txtSecurityCode"
        Me.txtSecurityCode.Properties.ReadOnly = True
        Me.txtSecurityCode.Size = New System.Drawing.Size(340, 20)
        Me.txtSecurityCode.StyleController = Me.LayoutControl1
        Me.txtSecurityCode.TabIndex = 12
        '
        'txtCardNumber
        '
        Me.txtCardNumber.Location = New System.Drawing.Point(86, 62)
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.Properties.ReadOnly = True
        Me.txtCardNumber.Size = New System.Drawing.Size(762, 20)
        Me.txtCardNumber.StyleController = Me.LayoutControl1
        Me.txtCardNumber.TabIndex = 9
        '
        'txtCardType
        '
        Me.txtCardType.Location = New System.Drawing.Point(86, 38)
        Me.txtCardType.Name = "txtCardType"
        Me.txtCardType.Properties.ReadOnly = True
        Me.txtCardType.Size = New System.Drawing.Size(762, 20)
        Me.txtCardType.StyleController = Me.LayoutControl1
        Me.txtCardType.TabIndex = 8
        '
        'txtGuestName
        '
        Me.txtGuestName.Location = New System.Drawing.Point(86, 12)
        Me.txtGuestName.Name = "txtGuestName"
        Me.txtGuestName.Properties.ReadOnly = True
        Me.txtGuestName.Size = New System.Drawing.Size(341, 20)
        Me.txtGuestName.StyleController = Me.LayoutControl1
        Me.txtGuestName.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem1, Me.LayoutControlItem17, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem18})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(863, 531)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtGuestName
        Me.LayoutControlItem2.CustomizationFormText = "Guest Name"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(422, 26)
        Me.LayoutControlItem2.Text = "Guest Name"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtCardType
        Me.LayoutControlItem5.CustomizationFormText = "Card Type"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(843, 24)
        Me.LayoutControlItem5.Text = "Card Type"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtCardNumber
        Me.LayoutControlItem6.CustomizationFormText = "Card Number"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(843, 24)
        Me.LayoutControlItem6.Text = "Card Number"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtNameOnCard
        Me.LayoutControlItem10.CustomizationFormText = "Name on Card"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(843, 24)
        Me.LayoutControlItem10.Text = "Name on Card"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtCardAddress
        Me.LayoutControlItem11.CustomizationFormText = "Billing Address"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(94, 21)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(843, 362)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Card Address"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtAmount
        Me.LayoutControlItem12.CustomizationFormText = "Amount to take"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 485)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 25)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(134, 25)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(445, 26)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Amount"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.grdType
        Me.LayoutControlItem13.CustomizationFormText = "Payment Type"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(564, 485)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 25)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(134, 25)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(279, 26)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Type"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtExpiry
        Me.LayoutControlItem1.CustomizationFormText = "Expiry"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 25)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(134, 25)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(422, 25)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Expiry"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtBookingID
        Me.LayoutControlItem17.CustomizationFormText = "Booking ID"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(422, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(264, 26)
        Me.LayoutControlItem17.Text = "Booking ID"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtSecurityCode
        Me.LayoutControlItem9.CustomizationFormText = "Security Code"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(422, 74)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(421, 25)
        Me.LayoutControlItem9.Text = "Security Code"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnCCLink
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(445, 485)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(119, 26)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnAssignToBooking
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(686, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(157, 26)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'tabGuestDetails
        '
        Me.tabGuestDetails.Controls.Add(Me.LayoutControl2)
        Me.tabGuestDetails.Image = CType(resources.GetObject("tabGuestDetails.Image"), System.Drawing.Image)
        Me.tabGuestDetails.Name = "tabGuestDetails"
        Me.tabGuestDetails.Size = New System.Drawing.Size(863, 531)
        Me.tabGuestDetails.Text = "More Details"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtComments)
        Me.LayoutControl2.Controls.Add(Me.dteStatusDate)
        Me.LayoutControl2.Controls.Add(Me.grdStatus)
        Me.LayoutControl2.Controls.Add(Me.txtArrivalDate)
        Me.LayoutControl2.Controls.Add(Me.txtEmail)
        Me.LayoutControl2.Controls.Add(Me.txtGuestName2)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(863, 531)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(73, 108)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Properties.ReadOnly = True
        Me.txtComments.Size = New System.Drawing.Size(778, 411)
        Me.txtComments.StyleController = Me.LayoutControl2
        Me.txtComments.TabIndex = 9
        Me.txtComments.UseOptimizedRendering = True
        '
        'dteStatusDate
        '
        Me.dteStatusDate.EditValue = Nothing
        Me.dteStatusDate.Location = New System.Drawing.Point(493, 84)
        Me.dteStatusDate.Name = "dteStatusDate"
        Me.dteStatusDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStatusDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStatusDate.Properties.ReadOnly = True
        Me.dteStatusDate.Size = New System.Drawing.Size(358, 20)
        Me.dteStatusDate.StyleController = Me.LayoutControl2
        Me.dteStatusDate.TabIndex = 8
        '
        'grdStatus
        '
        Me.grdStatus.EditValue = ""
        Me.grdStatus.Location = New System.Drawing.Point(73, 84)
        Me.grdStatus.Name = "grdStatus"
        Me.grdStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.grdStatus.Properties.DisplayMember = "Status"
        Me.grdStatus.Properties.ReadOnly = True
        Me.grdStatus.Properties.ValueMember = "ID"
        Me.grdStatus.Properties.View = Me.GridLookUpEdit2View
        Me.grdStatus.Size = New System.Drawing.Size(355, 20)
        Me.grdStatus.StyleController = Me.LayoutControl2
        Me.grdStatus.TabIndex = 7
        '
        'GridLookUpEdit2View
        '
        Me.GridLookUpEdit2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7})
        Me.GridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit2View.Name = "GridLookUpEdit2View"
        Me.GridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.FieldName = "Status"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'txtArrivalDate
        '
        Me.txtArrivalDate.Location = New System.Drawing.Point(73, 60)
        Me.txtArrivalDate.Name = "txtArrivalDate"
        Me.txtArrivalDate.Properties.ReadOnly = True
        Me.txtArrivalDate.Size = New System.Drawing.Size(778, 20)
        Me.txtArrivalDate.StyleController = Me.LayoutControl2
        Me.txtArrivalDate.TabIndex = 6
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(73, 36)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(778, 20)
        Me.txtEmail.StyleController = Me.LayoutControl2
        Me.txtEmail.TabIndex = 5
        '
        'txtGuestName2
        '
        Me.txtGuestName2.Location = New System.Drawing.Point(73, 12)
        Me.txtGuestName2.Name = "txtGuestName2"
        Me.txtGuestName2.Properties.ReadOnly = True
        Me.txtGuestName2.Size = New System.Drawing.Size(778, 20)
        Me.txtGuestName2.StyleController = Me.LayoutControl2
        Me.txtGuestName2.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(863, 531)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtGuestName2
        Me.LayoutControlItem3.CustomizationFormText = "Guest Name"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(843, 24)
        Me.LayoutControlItem3.Text = "Guest Name"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtEmail
        Me.LayoutControlItem4.CustomizationFormText = "Email"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(843, 24)
        Me.LayoutControlItem4.Text = "Email"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtArrivalDate
        Me.LayoutControlItem8.CustomizationFormText = "Arrival Date"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(843, 24)
        Me.LayoutControlItem8.Text = "Arrival Date"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.grdStatus
        Me.LayoutControlItem14.CustomizationFormText = "Status"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItem14.Text = "Status"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.dteStatusDate
        Me.LayoutControlItem15.CustomizationFormText = "Date"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(420, 72)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(423, 24)
        Me.LayoutControlItem15.Text = "Date"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtComments
        Me.LayoutControlItem16.CustomizationFormText = "Comments"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(84, 27)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(843, 415)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Comments"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(58, 13)
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.pnlDeleteAndComment)
        Me.PanelControl5.Controls.Add(Me.grpPrint)
        Me.PanelControl5.Controls.Add(Me.grpEscrow)
        Me.PanelControl5.Controls.Add(Me.grpMerchantButtons)
        Me.PanelControl5.Controls.Add(Me.grpNonMerchantButtons)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(0, 562)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1274, 81)
        Me.PanelControl5.TabIndex = 0
        '
        'pnlDeleteAndComment
        '
        Me.pnlDeleteAndComment.Controls.Add(Me.btnAddComment)
        Me.pnlDeleteAndComment.Controls.Add(Me.btnDelete)
        Me.pnlDeleteAndComment.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDeleteAndComment.Location = New System.Drawing.Point(1066, 0)
        Me.pnlDeleteAndComment.Name = "pnlDeleteAndComment"
        Me.pnlDeleteAndComment.Size = New System.Drawing.Size(116, 81)
        Me.pnlDeleteAndComment.TabIndex = 12
        '
        'btnAddComment
        '
        Me.btnAddComment.Image = My.Resources.Resources.navCCComment20
        Me.btnAddComment.Location = New System.Drawing.Point(5, 46)
        Me.btnAddComment.Name = "btnAddComment"
        Me.btnAddComment.Size = New System.Drawing.Size(106, 28)
        Me.btnAddComment.TabIndex = 4
        Me.btnAddComment.Text = "Add Comment"
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.navDeleteTrasaction20
        Me.btnDelete.Location = New System.Drawing.Point(5, 11)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(106, 29)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "Delete Entry"
        '
        'grpPrint
        '
        Me.grpPrint.AppearanceCaption.Options.UseTextOptions = True
        Me.grpPrint.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpPrint.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.grpPrint.Controls.Add(Me.btnPrint)
        Me.grpPrint.Controls.Add(Me.radPrint)
        Me.grpPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpPrint.Location = New System.Drawing.Point(1182, 0)
        Me.grpPrint.Name = "grpPrint"
        Me.grpPrint.Size = New System.Drawing.Size(92, 81)
        Me.grpPrint.TabIndex = 10
        Me.grpPrint.Text = "Print"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrint.Location = New System.Drawing.Point(25, 46)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(62, 32)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print"
        '
        'radPrint
        '
        Me.radPrint.EditValue = "List"
        Me.radPrint.Location = New System.Drawing.Point(25, 0)
        Me.radPrint.Name = "radPrint"
        Me.radPrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.radPrint.Properties.Appearance.Options.UseBackColor = True
        Me.radPrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.radPrint.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("List", "List"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Details", "Details")})
        Me.radPrint.Size = New System.Drawing.Size(69, 50)
        Me.radPrint.TabIndex = 7
        '
        'grpEscrow
        '
        Me.grpEscrow.AppearanceCaption.Options.UseTextOptions = True
        Me.grpEscrow.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpEscrow.Controls.Add(Me.ckDeductCardFees)
        Me.grpEscrow.Controls.Add(Me.btnEnterIntoAccount)
        Me.grpEscrow.Controls.Add(Me.ckAddGuestPayment)
        Me.grpEscrow.Controls.Add(Me.ckApplyToOwnerAccount)
        Me.grpEscrow.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpEscrow.Location = New System.Drawing.Point(537, 0)
        Me.grpEscrow.Name = "grpEscrow"
        Me.grpEscrow.Size = New System.Drawing.Size(236, 81)
        Me.grpEscrow.TabIndex = 12
        Me.grpEscrow.Text = "Owner Account / Booking Payment Record"
        '
        'ckDeductCardFees
        '
        Me.ckDeductCardFees.Enabled = False
        Me.ckDeductCardFees.Location = New System.Drawing.Point(22, 59)
        Me.ckDeductCardFees.MenuManager = Me.BarManager1
        Me.ckDeductCardFees.Name = "ckDeductCardFees"
        Me.ckDeductCardFees.Properties.Caption = "Deduct Card Fees?"
        Me.ckDeductCardFees.Size = New System.Drawing.Size(122, 19)
        Me.ckDeductCardFees.TabIndex = 4
        '
        'btnEnterIntoAccount
        '
        Me.btnEnterIntoAccount.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnEnterIntoAccount.DropDownControl = Me.popupEnterIntoAccount
        Me.btnEnterIntoAccount.Location = New System.Drawing.Point(161, 54)
        Me.btnEnterIntoAccount.MenuManager = Me.BarManager1
        Me.btnEnterIntoAccount.Name = "btnEnterIntoAccount"
        Me.btnEnterIntoAccount.Size = New System.Drawing.Size(64, 22)
        Me.btnEnterIntoAccount.TabIndex = 3
        Me.btnEnterIntoAccount.Text = "Enter..."
        '
        'popupEnterIntoAccount
        '
        Me.popupEnterIntoAccount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEnterIntoAccount.CloseOnOuterMouseClick = False
        Me.popupEnterIntoAccount.Controls.Add(Me.txtEscrowDescription)
        Me.popupEnterIntoAccount.Controls.Add(Me.LabelControl1)
        Me.popupEnterIntoAccount.Controls.Add(Me.dteEscrowDate)
        Me.popupEnterIntoAccount.Controls.Add(Me.LabelControl3)
        Me.popupEnterIntoAccount.Controls.Add(Me.cmbDatePick)
        Me.popupEnterIntoAccount.Controls.Add(Me.btnProcessIntoEscrow)
        Me.popupEnterIntoAccount.Controls.Add(Me.txtEscrowAmount)
        Me.popupEnterIntoAccount.Controls.Add(Me.LabelControl2)
        Me.popupEnterIntoAccount.Location = New System.Drawing.Point(622, 675)
        Me.popupEnterIntoAccount.Manager = Me.BarManager1
        Me.popupEnterIntoAccount.Name = "popupEnterIntoAccount"
        Me.popupEnterIntoAccount.ShowCloseButton = True
        Me.popupEnterIntoAccount.Size = New System.Drawing.Size(279, 129)
        Me.popupEnterIntoAccount.TabIndex = 4
        Me.popupEnterIntoAccount.Visible = False
        '
        'txtEscrowDescription
        '
        Me.txtEscrowDescription.Location = New System.Drawing.Point(81, 61)
        Me.txtEscrowDescription.MenuManager = Me.BarManager1
        Me.txtEscrowDescription.Name = "txtEscrowDescription"
        Me.txtEscrowDescription.Size = New System.Drawing.Size(184, 20)
        Me.txtEscrowDescription.TabIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Date to enter in to account"
        '
        'dteEscrowDate
        '
        Me.dteEscrowDate.EditValue = Nothing
        Me.dteEscrowDate.Enabled = False
        Me.dteEscrowDate.Location = New System.Drawing.Point(115, 29)
        Me.dteEscrowDate.MenuManager = Me.BarManager1
        Me.dteEscrowDate.Name = "dteEscrowDate"
        CType(Me.dteEscrowDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEscrowDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEscrowDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEscrowDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteEscrowDate.Size = New System.Drawing.Size(150, 20)
        Me.dteEscrowDate.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 63)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Description"
        '
        'cmbDatePick
        '
        Me.cmbDatePick.EditValue = "Today"
        Me.cmbDatePick.Location = New System.Drawing.Point(6, 29)
        Me.cmbDatePick.MenuManager = Me.BarManager1
        Me.cmbDatePick.Name = "cmbDatePick"
        Me.cmbDatePick.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDatePick.Properties.DropDownRows = 4
        Me.cmbDatePick.Properties.Items.AddRange(New Object() {"Today", "Guest Arrival Date", "Guest Departure Date", "Other (Select)"})
        Me.cmbDatePick.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDatePick.Size = New System.Drawing.Size(103, 20)
        Me.cmbDatePick.TabIndex = 4
        '
        'btnProcessIntoEscrow
        '
        Me.btnProcessIntoEscrow.Location = New System.Drawing.Point(205, 92)
        Me.btnProcessIntoEscrow.Name = "btnProcessIntoEscrow"
        Me.btnProcessIntoEscrow.Size = New System.Drawing.Size(60, 24)
        Me.btnProcessIntoEscrow.TabIndex = 5
        Me.btnProcessIntoEscrow.Text = "Process"
        '
        'txtEscrowAmount
        '
        Me.txtEscrowAmount.Location = New System.Drawing.Point(81, 91)
        Me.txtEscrowAmount.MenuManager = Me.BarManager1
        Me.txtEscrowAmount.Name = "txtEscrowAmount"
        Me.txtEscrowAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEscrowAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtEscrowAmount.Size = New System.Drawing.Size(76, 20)
        Me.txtEscrowAmount.TabIndex = 6
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 94)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Amount"
        '
        'ckAddGuestPayment
        '
        Me.ckAddGuestPayment.Location = New System.Drawing.Point(5, 23)
        Me.ckAddGuestPayment.MenuManager = Me.BarManager1
        Me.ckAddGuestPayment.Name = "ckAddGuestPayment"
        Me.ckAddGuestPayment.Properties.Caption = "Enter Guest Payment to Booking?"
        Me.ckAddGuestPayment.Size = New System.Drawing.Size(193, 19)
        Me.ckAddGuestPayment.TabIndex = 2
        '
        'ckApplyToOwnerAccount
        '
        Me.ckApplyToOwnerAccount.Enabled = False
        Me.ckApplyToOwnerAccount.Location = New System.Drawing.Point(5, 41)
        Me.ckApplyToOwnerAccount.MenuManager = Me.BarManager1
        Me.ckApplyToOwnerAccount.Name = "ckApplyToOwnerAccount"
        Me.ckApplyToOwnerAccount.Properties.Caption = "Enter in to owner account?"
        Me.ckApplyToOwnerAccount.Size = New System.Drawing.Size(160, 19)
        Me.ckApplyToOwnerAccount.TabIndex = 1
        '
        'grpMerchantButtons
        '
        Me.grpMerchantButtons.Controls.Add(Me.btnDeclineLive)
        Me.grpMerchantButtons.Controls.Add(Me.btnMerchantRefund)
        Me.grpMerchantButtons.Controls.Add(Me.btnMerchantAuthorizeOnly)
        Me.grpMerchantButtons.Controls.Add(Me.btnMerchantTakePayment)
        Me.grpMerchantButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpMerchantButtons.Location = New System.Drawing.Point(255, 0)
        Me.grpMerchantButtons.Name = "grpMerchantButtons"
        Me.grpMerchantButtons.Size = New System.Drawing.Size(282, 81)
        Me.grpMerchantButtons.TabIndex = 11
        Me.grpMerchantButtons.Text = "Process Payment (live merchant account)"
        '
        'btnDeclineLive
        '
        Me.btnDeclineLive.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnDeclineLive.DropDownControl = Me.popupEmailNotifyOwner
        Me.btnDeclineLive.Image = My.Resources.Resources.navCCDeclined20
        Me.btnDeclineLive.Location = New System.Drawing.Point(10, 52)
        Me.btnDeclineLive.MenuManager = Me.BarManager1
        Me.btnDeclineLive.Name = "btnDeclineLive"
        Me.btnDeclineLive.Size = New System.Drawing.Size(123, 22)
        ToolTipTitleItem13.Text = "Flag as Declined"
        ToolTipItem49.LeftIndent = 6
        SuperToolTip14.Items.Add(ToolTipTitleItem13)
        SuperToolTip14.Items.Add(ToolTipItem49)
        Me.btnDeclineLive.SuperTip = SuperToolTip14
        Me.btnDeclineLive.TabIndex = 10
        Me.btnDeclineLive.Text = "Declined"
        '
        'popupEmailNotifyOwner
        '
        Me.popupEmailNotifyOwner.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEmailNotifyOwner.Controls.Add(Me.ckProcessManually)
        Me.popupEmailNotifyOwner.Controls.Add(Me.LabelControl5)
        Me.popupEmailNotifyOwner.Controls.Add(Me.ckEmailGuestNotification)
        Me.popupEmailNotifyOwner.Controls.Add(Me.btnProcessPayment)
        Me.popupEmailNotifyOwner.Controls.Add(Me.ckEmailOwnerNotification)
        Me.popupEmailNotifyOwner.Location = New System.Drawing.Point(29, 675)
        Me.popupEmailNotifyOwner.Manager = Me.BarManager1
        Me.popupEmailNotifyOwner.Name = "popupEmailNotifyOwner"
        Me.popupEmailNotifyOwner.ShowCloseButton = True
        Me.popupEmailNotifyOwner.Size = New System.Drawing.Size(220, 138)
        Me.popupEmailNotifyOwner.TabIndex = 5
        Me.popupEmailNotifyOwner.Visible = False
        '
        'ckProcessManually
        '
        Me.ckProcessManually.Location = New System.Drawing.Point(4, 109)
        Me.ckProcessManually.MenuManager = Me.BarManager1
        Me.ckProcessManually.Name = "ckProcessManually"
        Me.ckProcessManually.Properties.Caption = "Processed Manually?"
        Me.ckProcessManually.Size = New System.Drawing.Size(118, 19)
        ToolTipTitleItem9.Text = "Process Manually"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip10.Items.Add(ToolTipTitleItem9)
        SuperToolTip10.Items.Add(ToolTipItem44)
        Me.ckProcessManually.SuperTip = SuperToolTip10
        Me.ckProcessManually.TabIndex = 8
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(6, 62)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(211, 39)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "If checking the boxes above, please set up email templates from the 'Email Templa" & _
            "tes' tab above."
        '
        'ckEmailGuestNotification
        '
        Me.ckEmailGuestNotification.Location = New System.Drawing.Point(4, 35)
        Me.ckEmailGuestNotification.MenuManager = Me.BarManager1
        Me.ckEmailGuestNotification.Name = "ckEmailGuestNotification"
        Me.ckEmailGuestNotification.Properties.Caption = "Email notification to Guest?"
        Me.ckEmailGuestNotification.Size = New System.Drawing.Size(157, 19)
        Me.ckEmailGuestNotification.TabIndex = 6
        '
        'btnProcessPayment
        '
        Me.btnProcessPayment.Location = New System.Drawing.Point(149, 107)
        Me.btnProcessPayment.Name = "btnProcessPayment"
        Me.btnProcessPayment.Size = New System.Drawing.Size(60, 21)
        Me.btnProcessPayment.TabIndex = 5
        Me.btnProcessPayment.Text = "Process"
        '
        'ckEmailOwnerNotification
        '
        Me.ckEmailOwnerNotification.Location = New System.Drawing.Point(4, 10)
        Me.ckEmailOwnerNotification.MenuManager = Me.BarManager1
        Me.ckEmailOwnerNotification.Name = "ckEmailOwnerNotification"
        Me.ckEmailOwnerNotification.Properties.Caption = "Email notification to owner?"
        Me.ckEmailOwnerNotification.Size = New System.Drawing.Size(157, 19)
        Me.ckEmailOwnerNotification.TabIndex = 0
        '
        'btnMerchantRefund
        '
        Me.btnMerchantRefund.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnMerchantRefund.DropDownControl = Me.PopupRefundPayment
        Me.btnMerchantRefund.Enabled = False
        Me.btnMerchantRefund.Image = My.Resources.Resources.navCCRefunded20
        Me.btnMerchantRefund.Location = New System.Drawing.Point(139, 52)
        Me.btnMerchantRefund.Name = "btnMerchantRefund"
        Me.btnMerchantRefund.Size = New System.Drawing.Size(123, 22)
        ToolTipTitleItem14.Text = "Refund Payment"
        ToolTipItem50.LeftIndent = 6
        SuperToolTip15.Items.Add(ToolTipTitleItem14)
        SuperToolTip15.Items.Add(ToolTipItem50)
        Me.btnMerchantRefund.SuperTip = SuperToolTip15
        Me.btnMerchantRefund.TabIndex = 6
        Me.btnMerchantRefund.Text = "Refunded"
        '
        'PopupRefundPayment
        '
        Me.PopupRefundPayment.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PopupRefundPayment.Controls.Add(Me.LabelControl6)
        Me.PopupRefundPayment.Controls.Add(Me.ckEmailGuestNotificationRefund)
        Me.PopupRefundPayment.Controls.Add(Me.txtRefundAmount)
        Me.PopupRefundPayment.Controls.Add(Me.LabelControl4)
        Me.PopupRefundPayment.Controls.Add(Me.btnProcessRefund)
        Me.PopupRefundPayment.Controls.Add(Me.ckEmailOwnerNotificationRefund)
        Me.PopupRefundPayment.Location = New System.Drawing.Point(255, 675)
        Me.PopupRefundPayment.Manager = Me.BarManager1
        Me.PopupRefundPayment.Name = "PopupRefundPayment"
        Me.PopupRefundPayment.ShowCloseButton = True
        Me.PopupRefundPayment.Size = New System.Drawing.Size(224, 157)
        Me.PopupRefundPayment.TabIndex = 6
        Me.PopupRefundPayment.Visible = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(6, 82)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(211, 39)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "If checking the boxes above, please set up email templates from the 'Email Templa" & _
            "tes' tab above."
        '
        'ckEmailGuestNotificationRefund
        '
        Me.ckEmailGuestNotificationRefund.Location = New System.Drawing.Point(4, 57)
        Me.ckEmailGuestNotificationRefund.MenuManager = Me.BarManager1
        Me.ckEmailGuestNotificationRefund.Name = "ckEmailGuestNotificationRefund"
        Me.ckEmailGuestNotificationRefund.Properties.Caption = "Email notification to guest?"
        Me.ckEmailGuestNotificationRefund.Size = New System.Drawing.Size(167, 19)
        Me.ckEmailGuestNotificationRefund.TabIndex = 9
        '
        'txtRefundAmount
        '
        Me.txtRefundAmount.Location = New System.Drawing.Point(95, 10)
        Me.txtRefundAmount.MenuManager = Me.BarManager1
        Me.txtRefundAmount.Name = "txtRefundAmount"
        Me.txtRefundAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRefundAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRefundAmount.Size = New System.Drawing.Size(76, 20)
        Me.txtRefundAmount.TabIndex = 8
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(4, 13)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Amount refunded"
        '
        'btnProcessRefund
        '
        Me.btnProcessRefund.Location = New System.Drawing.Point(157, 127)
        Me.btnProcessRefund.Name = "btnProcessRefund"
        Me.btnProcessRefund.Size = New System.Drawing.Size(60, 21)
        Me.btnProcessRefund.TabIndex = 5
        Me.btnProcessRefund.Text = "Refund"
        '
        'ckEmailOwnerNotificationRefund
        '
        Me.ckEmailOwnerNotificationRefund.Location = New System.Drawing.Point(4, 36)
        Me.ckEmailOwnerNotificationRefund.MenuManager = Me.BarManager1
        Me.ckEmailOwnerNotificationRefund.Name = "ckEmailOwnerNotificationRefund"
        Me.ckEmailOwnerNotificationRefund.Properties.Caption = "Email notification to owner?"
        Me.ckEmailOwnerNotificationRefund.Size = New System.Drawing.Size(167, 19)
        Me.ckEmailOwnerNotificationRefund.TabIndex = 0
        '
        'btnMerchantAuthorizeOnly
        '
        Me.btnMerchantAuthorizeOnly.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnMerchantAuthorizeOnly.DropDownControl = Me.popupEmailNotifyOwner
        Me.btnMerchantAuthorizeOnly.Image = My.Resources.Resources.navCCApproved20
        Me.btnMerchantAuthorizeOnly.Location = New System.Drawing.Point(139, 24)
        Me.btnMerchantAuthorizeOnly.MenuManager = Me.BarManager1
        Me.btnMerchantAuthorizeOnly.Name = "btnMerchantAuthorizeOnly"
        Me.btnMerchantAuthorizeOnly.Size = New System.Drawing.Size(123, 22)
        Me.btnMerchantAuthorizeOnly.TabIndex = 1
        Me.btnMerchantAuthorizeOnly.Text = "Authorize Only"
        '
        'btnMerchantTakePayment
        '
        Me.btnMerchantTakePayment.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnMerchantTakePayment.DropDownControl = Me.popupEmailNotifyOwner
        Me.btnMerchantTakePayment.Image = My.Resources.Resources.navCCApproved20
        Me.btnMerchantTakePayment.Location = New System.Drawing.Point(10, 24)
        Me.btnMerchantTakePayment.MenuManager = Me.BarManager1
        Me.btnMerchantTakePayment.Name = "btnMerchantTakePayment"
        Me.btnMerchantTakePayment.Size = New System.Drawing.Size(123, 22)
        Me.btnMerchantTakePayment.TabIndex = 0
        Me.btnMerchantTakePayment.Text = "Take Payment"
        '
        'grpNonMerchantButtons
        '
        Me.grpNonMerchantButtons.Controls.Add(Me.btnAuthOnly)
        Me.grpNonMerchantButtons.Controls.Add(Me.btnApprove)
        Me.grpNonMerchantButtons.Controls.Add(Me.btnDeclined)
        Me.grpNonMerchantButtons.Controls.Add(Me.btnRefund)
        Me.grpNonMerchantButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpNonMerchantButtons.Location = New System.Drawing.Point(0, 0)
        Me.grpNonMerchantButtons.Name = "grpNonMerchantButtons"
        Me.grpNonMerchantButtons.Size = New System.Drawing.Size(255, 81)
        Me.grpNonMerchantButtons.TabIndex = 10
        Me.grpNonMerchantButtons.Text = "Process payment (manual processing)"
        '
        'btnAuthOnly
        '
        Me.btnAuthOnly.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnAuthOnly.DropDownControl = Me.popupEmailNotifyOwner
        Me.btnAuthOnly.Enabled = False
        Me.btnAuthOnly.Image = My.Resources.Resources.navCCApproved20
        Me.btnAuthOnly.Location = New System.Drawing.Point(112, 24)
        Me.btnAuthOnly.Name = "btnAuthOnly"
        Me.btnAuthOnly.Size = New System.Drawing.Size(133, 22)
        Me.btnAuthOnly.TabIndex = 8
        Me.btnAuthOnly.Text = "Authorized Only"
        Me.btnAuthOnly.ToolTip = resources.GetString("btnAuthOnly.ToolTip")
        '
        'btnApprove
        '
        Me.btnApprove.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnApprove.DropDownControl = Me.popupEmailNotifyOwner
        Me.btnApprove.Enabled = False
        Me.btnApprove.Image = My.Resources.Resources.navCCApproved20
        Me.btnApprove.Location = New System.Drawing.Point(5, 24)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(101, 22)
        Me.btnApprove.TabIndex = 1
        Me.btnApprove.Text = "Approved"
        '
        'btnDeclined
        '
        Me.btnDeclined.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnDeclined.DropDownControl = Me.popupEmailNotifyOwner
        Me.btnDeclined.Image = My.Resources.Resources.navCCDeclined20
        Me.btnDeclined.Location = New System.Drawing.Point(5, 48)
        Me.btnDeclined.MenuManager = Me.BarManager1
        Me.btnDeclined.Name = "btnDeclined"
        Me.btnDeclined.Size = New System.Drawing.Size(101, 22)
        ToolTipTitleItem10.Text = "Flag as Declined"
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "This flags the transaction as declined. You can optionally send the owner an emai" & _
            "l to advise them."
        SuperToolTip11.Items.Add(ToolTipTitleItem10)
        SuperToolTip11.Items.Add(ToolTipItem45)
        Me.btnDeclined.SuperTip = SuperToolTip11
        Me.btnDeclined.TabIndex = 9
        Me.btnDeclined.Text = "Declined"
        '
        'btnRefund
        '
        Me.btnRefund.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnRefund.DropDownControl = Me.PopupRefundPayment
        Me.btnRefund.Enabled = False
        Me.btnRefund.Image = My.Resources.Resources.navCCRefunded20
        Me.btnRefund.Location = New System.Drawing.Point(112, 48)
        Me.btnRefund.Name = "btnRefund"
        Me.btnRefund.Size = New System.Drawing.Size(133, 22)
        Me.btnRefund.TabIndex = 5
        Me.btnRefund.Text = "Refunded"
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.grpCardsAccepted)
        Me.tabSettings.Image = CType(resources.GetObject("tabSettings.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(1274, 643)
        Me.tabSettings.Text = "Payment Options"
        '
        'tbEmailTemplates
        '
        Me.tbEmailTemplates.Controls.Add(Me.tabEmailTemplates)
        Me.tbEmailTemplates.Controls.Add(Me.PanelControl7)
        Me.tbEmailTemplates.Image = CType(resources.GetObject("tbEmailTemplates.Image"), System.Drawing.Image)
        Me.tbEmailTemplates.Name = "tbEmailTemplates"
        Me.tbEmailTemplates.Size = New System.Drawing.Size(1274, 643)
        Me.tbEmailTemplates.Text = "Email Templates"
        '
        'tabEmailTemplates
        '
        Me.tabEmailTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabEmailTemplates.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabEmailTemplates.Location = New System.Drawing.Point(0, 10)
        Me.tabEmailTemplates.MultiLine = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabEmailTemplates.Name = "tabEmailTemplates"
        Me.tabEmailTemplates.SelectedTabPage = Me.tbRentalPaymentSubmitted
        Me.tabEmailTemplates.Size = New System.Drawing.Size(1274, 633)
        Me.tabEmailTemplates.TabIndex = 0
        Me.tabEmailTemplates.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbRentalPaymentSubmitted, Me.tbSecurityDepositSubmitted, Me.tbPaymentApproved, Me.tbPaymentDeclined, Me.tbRentalPaymentRefunded, Me.tbSecurityDepositAuthorized, Me.tbSecurityDepositDeclined})
        '
        'tbRentalPaymentSubmitted
        '
        Me.tbRentalPaymentSubmitted.Controls.Add(Me.RentalPaymentSubmitted)
        Me.tbRentalPaymentSubmitted.Name = "tbRentalPaymentSubmitted"
        Me.tbRentalPaymentSubmitted.Size = New System.Drawing.Size(1268, 605)
        Me.tbRentalPaymentSubmitted.Text = "Rental Payment Submitted by Guest"
        '
        'RentalPaymentSubmitted
        '
        Me.RentalPaymentSubmitted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RentalPaymentSubmitted.Location = New System.Drawing.Point(0, 0)
        Me.RentalPaymentSubmitted.Name = "RentalPaymentSubmitted"
        Me.RentalPaymentSubmitted.ShowBottomPanel = False
        Me.RentalPaymentSubmitted.ShowOwnerEmailTemplate = False
        Me.RentalPaymentSubmitted.Size = New System.Drawing.Size(1268, 605)
        Me.RentalPaymentSubmitted.TabIndex = 0
        '
        'tbSecurityDepositSubmitted
        '
        Me.tbSecurityDepositSubmitted.Controls.Add(Me.SecurityDepositSubmitted)
        Me.tbSecurityDepositSubmitted.Name = "tbSecurityDepositSubmitted"
        Me.tbSecurityDepositSubmitted.Size = New System.Drawing.Size(1268, 605)
        Me.tbSecurityDepositSubmitted.Text = "Security Deposit Submitted by Guest"
        '
        'SecurityDepositSubmitted
        '
        Me.SecurityDepositSubmitted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecurityDepositSubmitted.Location = New System.Drawing.Point(0, 0)
        Me.SecurityDepositSubmitted.Name = "SecurityDepositSubmitted"
        Me.SecurityDepositSubmitted.ShowBottomPanel = False
        Me.SecurityDepositSubmitted.ShowOwnerEmailTemplate = False
        Me.SecurityDepositSubmitted.Size = New System.Drawing.Size(1268, 605)
        Me.SecurityDepositSubmitted.TabIndex = 1
        '
        'tbPaymentApproved
        '
        Me.tbPaymentApproved.Controls.Add(Me.PaymentApproved)
        Me.tbPaymentApproved.Name = "tbPaymentApproved"
        Me.tbPaymentApproved.Size = New System.Drawing.Size(1268, 605)
        Me.tbPaymentApproved.Text = "Payment Approved"
        '
        'PaymentApproved
        '
        Me.PaymentApproved.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PaymentApproved.Location = New System.Drawing.Point(0, 0)
        Me.PaymentApproved.Name = "PaymentApproved"
        Me.PaymentApproved.ShowBottomPanel = False
        Me.PaymentApproved.ShowOwnerEmailTemplate = False
        Me.PaymentApproved.Size = New System.Drawing.Size(1268, 605)
        Me.PaymentApproved.TabIndex = 2
        '
        'tbPaymentDeclined
        '
        Me.tbPaymentDeclined.Controls.Add(Me.PaymentDeclined)
        Me.tbPaymentDeclined.Name = "tbPaymentDeclined"
        Me.tbPaymentDeclined.Size = New System.Drawing.Size(1268, 605)
        Me.tbPaymentDeclined.Text = "Payment Declined"
        '
        'PaymentDeclined
        '
        Me.PaymentDeclined.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PaymentDeclined.Location = New System.Drawing.Point(0, 0)
        Me.PaymentDeclined.Name = "PaymentDeclined"
        Me.PaymentDeclined.ShowBottomPanel = False
        Me.PaymentDeclined.ShowOwnerEmailTemplate = False
        Me.PaymentDeclined.Size = New System.Drawing.Size(1268, 605)
        Me.PaymentDeclined.TabIndex = 2
        '
        'tbRentalPaymentRefunded
        '
        Me.tbRentalPaymentRefunded.Controls.Add(Me.RentalPaymentRefunded)
        Me.tbRentalPaymentRefunded.Name = "tbRentalPaymentRefunded"
        Me.tbRentalPaymentRefunded.Size = New System.Drawing.Size(1268, 605)
        Me.tbRentalPaymentRefunded.Text = "Payment Refunded"
        '
        'RentalPaymentRefunded
        '
        Me.RentalPaymentRefunded.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RentalPaymentRefunded.Location = New System.Drawing.Point(0, 0)
        Me.RentalPaymentRefunded.Name = "RentalPaymentRefunded"
        Me.RentalPaymentRefunded.ShowBottomPanel = False
        Me.RentalPaymentRefunded.ShowOwnerEmailTemplate = False
        Me.RentalPaymentRefunded.Size = New System.Drawing.Size(1268, 605)
        Me.RentalPaymentRefunded.TabIndex = 2
        '
        'tbSecurityDepositAuthorized
        '
        Me.tbSecurityDepositAuthorized.Controls.Add(Me.SecurityDepositAuthorized)
        Me.tbSecurityDepositAuthorized.Name = "tbSecurityDepositAuthorized"
        Me.tbSecurityDepositAuthorized.Size = New System.Drawing.Size(1268, 605)
        Me.tbSecurityDepositAuthorized.Text = "Security Deposit Authorized"
        '
        'SecurityDepositAuthorized
        '
        Me.SecurityDepositAuthorized.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecurityDepositAuthorized.Location = New System.Drawing.Point(0, 0)
        Me.SecurityDepositAuthorized.Name = "SecurityDepositAuthorized"
        Me.SecurityDepositAuthorized.ShowBottomPanel = False
        Me.SecurityDepositAuthorized.ShowOwnerEmailTemplate = False
        Me.SecurityDepositAuthorized.Size = New System.Drawing.Size(1268, 605)
        Me.SecurityDepositAuthorized.TabIndex = 2
        '
        'tbSecurityDepositDeclined
        '
        Me.tbSecurityDepositDeclined.Controls.Add(Me.SecurityDepositDeclined)
        Me.tbSecurityDepositDeclined.Name = "tbSecurityDepositDeclined"
        Me.tbSecurityDepositDeclined.Size = New System.Drawing.Size(1268, 605)
        Me.tbSecurityDepositDeclined.Text = "Security Deposit Declined"
        '
        'SecurityDepositDeclined
        '
        Me.SecurityDepositDeclined.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecurityDepositDeclined.Location = New System.Drawing.Point(0, 0)
        Me.SecurityDepositDeclined.Name = "SecurityDepositDeclined"
        Me.SecurityDepositDeclined.ShowBottomPanel = False
        Me.SecurityDepositDeclined.ShowOwnerEmailTemplate = False
        Me.SecurityDepositDeclined.Size = New System.Drawing.Size(1268, 605)
        Me.SecurityDepositDeclined.TabIndex = 0
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1274, 10)
        Me.PanelControl7.TabIndex = 1
        '
        'tbPaymentPageOptions
        '
        Me.tbPaymentPageOptions.Controls.Add(Me.pnlCCForm)
        Me.tbPaymentPageOptions.Controls.Add(Me.ckCCScreenEnabled)
        Me.tbPaymentPageOptions.Image = CType(resources.GetObject("tbPaymentPageOptions.Image"), System.Drawing.Image)
        Me.tbPaymentPageOptions.Name = "tbPaymentPageOptions"
        Me.tbPaymentPageOptions.Size = New System.Drawing.Size(1274, 643)
        Me.tbPaymentPageOptions.Text = "Payment Page Options"
        '
        'pnlCCForm
        '
        Me.pnlCCForm.Controls.Add(Me.LabelControl9)
        Me.pnlCCForm.Controls.Add(Me.radCCFormBehaviour)
        Me.pnlCCForm.Controls.Add(Me.txtTextBelowCCForm)
        Me.pnlCCForm.Controls.Add(Me.LabelControl7)
        Me.pnlCCForm.Controls.Add(Me.LabelControl8)
        Me.pnlCCForm.Controls.Add(Me.txtTextAboveCCForm)
        Me.pnlCCForm.Location = New System.Drawing.Point(43, 38)
        Me.pnlCCForm.Name = "pnlCCForm"
        Me.pnlCCForm.Size = New System.Drawing.Size(637, 295)
        Me.pnlCCForm.TabIndex = 8
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(5, 22)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(184, 13)
        Me.LabelControl9.TabIndex = 6
        Me.LabelControl9.Text = "Credit card payment screen behaviour"
        '
        'radCCFormBehaviour
        '
        Me.radCCFormBehaviour.EditValue = 0
        Me.radCCFormBehaviour.Location = New System.Drawing.Point(200, 5)
        Me.radCCFormBehaviour.MenuManager = Me.BarManager1
        Me.radCCFormBehaviour.Name = "radCCFormBehaviour"
        Me.radCCFormBehaviour.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Allow submission of card details"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Allow printing of form by guest (which they can then fax)")})
        Me.radCCFormBehaviour.Size = New System.Drawing.Size(421, 51)
        Me.radCCFormBehaviour.TabIndex = 7
        '
        'txtTextBelowCCForm
        '
        Me.txtTextBelowCCForm.Location = New System.Drawing.Point(10, 197)
        Me.txtTextBelowCCForm.MenuManager = Me.BarManager1
        Me.txtTextBelowCCForm.Name = "txtTextBelowCCForm"
        Me.txtTextBelowCCForm.Size = New System.Drawing.Size(611, 83)
        Me.txtTextBelowCCForm.TabIndex = 3
        Me.txtTextBelowCCForm.UseOptimizedRendering = True
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(5, 70)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(194, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Text to appear above the payment form"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(5, 178)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(192, 13)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Text to appear below the payment form"
        '
        'txtTextAboveCCForm
        '
        Me.txtTextAboveCCForm.Location = New System.Drawing.Point(10, 89)
        Me.txtTextAboveCCForm.MenuManager = Me.BarManager1
        Me.txtTextAboveCCForm.Name = "txtTextAboveCCForm"
        Me.txtTextAboveCCForm.Size = New System.Drawing.Size(611, 83)
        Me.txtTextAboveCCForm.TabIndex = 1
        Me.txtTextAboveCCForm.UseOptimizedRendering = True
        '
        'ckCCScreenEnabled
        '
        Me.ckCCScreenEnabled.EditValue = True
        Me.ckCCScreenEnabled.Location = New System.Drawing.Point(41, 13)
        Me.ckCCScreenEnabled.MenuManager = Me.BarManager1
        Me.ckCCScreenEnabled.Name = "ckCCScreenEnabled"
        Me.ckCCScreenEnabled.Properties.Caption = "Credit card payment Screen enabled?"
        Me.ckCCScreenEnabled.Size = New System.Drawing.Size(226, 19)
        Me.ckCCScreenEnabled.TabIndex = 5
        '
        'PanelCreditCardProcessing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupCardLink)
        Me.Controls.Add(Me.PopupRefundPayment)
        Me.Controls.Add(Me.popupEmailNotifyOwner)
        Me.Controls.Add(Me.popupEnterIntoAccount)
        Me.Controls.Add(Me.tabCCControls)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelCreditCardProcessing"
        Me.Size = New System.Drawing.Size(1616, 916)
        CType(Me.grpCardsAccepted, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCardsAccepted.ResumeLayout(False)
        CType(Me.gridCCList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCCControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCCControls.ResumeLayout(False)
        Me.tabCardPayments.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGridAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPaymentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPaymentDetails.ResumeLayout(False)
        Me.tabCCDetails.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtBookingID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpiry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridTransactionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupCardLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupCardLink.ResumeLayout(False)
        Me.popupCardLink.PerformLayout()
        CType(Me.txtCCAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radCCPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCardAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNameOnCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecurityCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCardNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCardType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGuestName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGuestDetails.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStatusDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStatusDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArrivalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGuestName2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.pnlDeleteAndComment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDeleteAndComment.ResumeLayout(False)
        CType(Me.grpPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPrint.ResumeLayout(False)
        CType(Me.radPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEscrow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEscrow.ResumeLayout(False)
        CType(Me.ckDeductCardFees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupEnterIntoAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEnterIntoAccount.ResumeLayout(False)
        Me.popupEnterIntoAccount.PerformLayout()
        CType(Me.txtEscrowDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEscrowDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEscrowDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDatePick.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEscrowAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAddGuestPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckApplyToOwnerAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMerchantButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMerchantButtons.ResumeLayout(False)
        CType(Me.popupEmailNotifyOwner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEmailNotifyOwner.ResumeLayout(False)
        CType(Me.ckProcessManually.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEmailGuestNotification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEmailOwnerNotification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupRefundPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupRefundPayment.ResumeLayout(False)
        Me.PopupRefundPayment.PerformLayout()
        CType(Me.ckEmailGuestNotificationRefund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefundAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEmailOwnerNotificationRefund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpNonMerchantButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNonMerchantButtons.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.tbEmailTemplates.ResumeLayout(False)
        CType(Me.tabEmailTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEmailTemplates.ResumeLayout(False)
        Me.tbRentalPaymentSubmitted.ResumeLayout(False)
        Me.tbSecurityDepositSubmitted.ResumeLayout(False)
        Me.tbPaymentApproved.ResumeLayout(False)
        Me.tbPaymentDeclined.ResumeLayout(False)
        Me.tbRentalPaymentRefunded.ResumeLayout(False)
        Me.tbSecurityDepositAuthorized.ResumeLayout(False)
        Me.tbSecurityDepositDeclined.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPaymentPageOptions.ResumeLayout(False)
        CType(Me.pnlCCForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCCForm.ResumeLayout(False)
        Me.pnlCCForm.PerformLayout()
        CType(Me.radCCFormBehaviour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextBelowCCForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextAboveCCForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCCScreenEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsCC_EmailTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCCFormSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
