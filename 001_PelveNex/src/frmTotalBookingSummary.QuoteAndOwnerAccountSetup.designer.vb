Partial Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTotalBookingSummary))
        Me.btnEmailQuote.Image = My.Resources.Resources.webIcon16x16
        Me.btnEmailQuote.Location = New System.Drawing.Point(5, 98)
        Me.btnEmailQuote.Name = "btnEmailQuote"
        Me.btnEmailQuote.Size = New System.Drawing.Size(88, 25)
        Me.btnEmailQuote.TabIndex = 47
        Me.btnEmailQuote.Text = "Email"
        '
        'popupEmailQuote
        '
        Me.popupEmailQuote.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEmailQuote.CloseOnLostFocus = False
        Me.popupEmailQuote.CloseOnOuterMouseClick = False
        Me.popupEmailQuote.Controls.Add(Me.LabelControl38)
        Me.popupEmailQuote.Controls.Add(Me.gleQuoteTemplate)
        Me.popupEmailQuote.Controls.Add(Me.ckCopyQuoteToSelf)
        Me.popupEmailQuote.Controls.Add(Me.txtEmailAddressQuote)
        Me.popupEmailQuote.Controls.Add(Me.LabelControl20)
        Me.popupEmailQuote.Controls.Add(Me.btnAcceptEmailQuote)
        Me.popupEmailQuote.Location = New System.Drawing.Point(29, 588)
        Me.popupEmailQuote.Manager = Me.BarManager1
        Me.popupEmailQuote.Name = "popupEmailQuote"
        Me.popupEmailQuote.ShowCloseButton = True
        Me.popupEmailQuote.Size = New System.Drawing.Size(297, 143)
        Me.popupEmailQuote.TabIndex = 54
        Me.popupEmailQuote.Visible = False
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(7, 55)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl38.TabIndex = 52
        Me.LabelControl38.Text = "Use quote template"
        '
        'gleQuoteTemplate
        '
        Me.gleQuoteTemplate.EditValue = 0
        Me.gleQuoteTemplate.Location = New System.Drawing.Point(7, 74)
        Me.gleQuoteTemplate.MenuManager = Me.BarManager1
        Me.gleQuoteTemplate.Name = "gleQuoteTemplate"
        Me.gleQuoteTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleQuoteTemplate.Properties.DisplayMember = "TemplateName"
        Me.gleQuoteTemplate.Properties.ValueMember = "ID"
        Me.gleQuoteTemplate.Properties.View = Me.GridLookUpEdit1View
        Me.gleQuoteTemplate.Size = New System.Drawing.Size(282, 20)
        Me.gleQuoteTemplate.TabIndex = 51
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Template"
        Me.GridColumn1.FieldName = "TemplateName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowCaption = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'ckCopyQuoteToSelf
        '
        Me.ckCopyQuoteToSelf.Location = New System.Drawing.Point(0, 109)
        Me.ckCopyQuoteToSelf.MenuManager = Me.BarManager1
        Me.ckCopyQuoteToSelf.Name = "ckCopyQuoteToSelf"
        Me.ckCopyQuoteToSelf.Properties.Caption = "Send yourself a copy of the quote?"
        Me.ckCopyQuoteToSelf.Size = New System.Drawing.Size(205, 19)
        Me.ckCopyQuoteToSelf.TabIndex = 50
        '
        'txtEmailAddressQuote
        '
        Me.txtEmailAddressQuote.Location = New System.Drawing.Point(6, 29)
        Me.txtEmailAddressQuote.MenuManager = Me.BarManager1
        Me.txtEmailAddressQuote.Name = "txtEmailAddressQuote"
        Me.txtEmailAddressQuote.Size = New System.Drawing.Size(283, 20)
        Me.txtEmailAddressQuote.TabIndex = 49
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(7, 10)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl20.TabIndex = 48
        Me.LabelControl20.Text = "Email quote to"
        '
        'btnAcceptEmailQuote
        '
        Me.btnAcceptEmailQuote.Image = My.Resources.Resources.webIcon16x16
        Me.btnAcceptEmailQuote.Location = New System.Drawing.Point(221, 106)
        Me.btnAcceptEmailQuote.Name = "btnAcceptEmailQuote"
        Me.btnAcceptEmailQuote.Size = New System.Drawing.Size(68, 25)
        Me.btnAcceptEmailQuote.TabIndex = 47
        Me.btnAcceptEmailQuote.Text = "Email"
        Me.btnAcceptEmailQuote.ToolTip = "Convert this quote to a booking"
        '
        'btnDeleteQuoteAndClose
        '
        Me.btnDeleteQuoteAndClose.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteQuoteAndClose.Location = New System.Drawing.Point(5, 64)
        Me.btnDeleteQuoteAndClose.Name = "btnDeleteQuoteAndClose"
        Me.btnDeleteQuoteAndClose.Size = New System.Drawing.Size(88, 25)
        Me.btnDeleteQuoteAndClose.TabIndex = 45
        Me.btnDeleteQuoteAndClose.Text = "Delete"
        Me.btnDeleteQuoteAndClose.ToolTip = "Delete quote and close this window."
        '
        'btnConvertQuoteToBooking
        '
        Me.btnConvertQuoteToBooking.Image = My.Resources.Resources.navBookings16
        Me.btnConvertQuoteToBooking.Location = New System.Drawing.Point(5, 32)
        Me.btnConvertQuoteToBooking.Name = "btnConvertQuoteToBooking"
        Me.btnConvertQuoteToBooking.Size = New System.Drawing.Size(88, 25)
        Me.btnConvertQuoteToBooking.TabIndex = 44
        Me.btnConvertQuoteToBooking.Text = "Book"
        Me.btnConvertQuoteToBooking.ToolTip = "Convert this quote to a booking"
        '
        'tabRates
        '
        Me.tabRates.Location = New System.Drawing.Point(0, 0)
        Me.tabRates.Name = "tabRates"
        Me.tabRates.SelectedTabPage = Me.tbRatesAndExtras
        Me.tabRates.Size = New System.Drawing.Size(864, 572)
        Me.tabRates.TabIndex = 59
        Me.tabRates.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbRatesAndExtras, Me.tbGuestPayments, Me.tbArrivalInformation, Me.tbGeneral})
        '
        'tbRatesAndExtras
        '
        Me.tbRatesAndExtras.Controls.Add(Me.grpOther)
        Me.tbRatesAndExtras.Controls.Add(Me.btnClose)
        Me.tbRatesAndExtras.Controls.Add(Me.grpAgentRateDetails)
        Me.tbRatesAndExtras.Controls.Add(Me.grpMCOwnerAmount)
        Me.tbRatesAndExtras.Controls.Add(Me.GroupControl2)
        Me.tbRatesAndExtras.Controls.Add(Me.GroupControl3)
        Me.tbRatesAndExtras.Controls.Add(Me.grpBookingRates)
        Me.tbRatesAndExtras.Controls.Add(Me.grpQuote)
        Me.tbRatesAndExtras.Controls.Add(Me.grpUpdateExtras)
        Me.tbRatesAndExtras.Controls.Add(Me.GroupControl4)
        Me.tbRatesAndExtras.Image = CType(resources.GetObject("tbRatesAndExtras.Image"), System.Drawing.Image)
        Me.tbRatesAndExtras.Name = "tbRatesAndExtras"
        Me.tbRatesAndExtras.Size = New System.Drawing.Size(859, 543)
        Me.tbRatesAndExtras.Text = "Rates and Extras"
        '
        'grpOther
        '
        Me.grpOther.Controls.Add(Me.btnCalcBackwardsFromGrandTotal)
        Me.grpOther.Controls.Add(Me.btnSendToOwnerAccount)
        Me.grpOther.Location = New System.Drawing.Point(640, 434)
        Me.grpOther.Name = "grpOther"
        Me.grpOther.Size = New System.Drawing.Size(100, 101)
        Me.grpOther.TabIndex = 71
        Me.grpOther.Text = "Other"
        '
        'btnSendToOwnerAccount
        '
        Me.btnSendToOwnerAccount.Appearance.Options.UseTextOptions = True
        Me.btnSendToOwnerAccount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnSendToOwnerAccount.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnSendToOwnerAccount.DropDownControl = Me.popupSendToOwnerAccount
        Me.btnSendToOwnerAccount.Image = My.Resources.Resources.navEscrowAccount20
        Me.btnSendToOwnerAccount.Location = New System.Drawing.Point(5, 22)
        Me.btnSendToOwnerAccount.MenuManager = Me.BarManager1
        Me.btnSendToOwnerAccount.Name = "btnSendToOwnerAccount"
        Me.btnSendToOwnerAccount.Size = New System.Drawing.Size(88, 36)
        Me.btnSendToOwnerAccount.TabIndex = 69
        Me.btnSendToOwnerAccount.Text = "Owner A/C"
        Me.btnSendToOwnerAccount.ToolTip = "Send payment to owner account"
        '
        'popupSendToOwnerAccount
        '
        Me.popupSendToOwnerAccount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupSendToOwnerAccount.CloseOnOuterMouseClick = False
        Me.popupSendToOwnerAccount.Controls.Add(Me.memoExistingEscrowPayments)
        Me.popupSendToOwnerAccount.Controls.Add(Me.btnConfirmSendToOwnerAccount)
        Me.popupSendToOwnerAccount.Controls.Add(Me.txtEscrowDescription)
        Me.popupSendToOwnerAccount.Controls.Add(Me.LabelControl32)
        Me.popupSendToOwnerAccount.Controls.Add(Me.dteEscrowStatementDate)
        Me.popupSendToOwnerAccount.Controls.Add(Me.LabelControl33)
        Me.popupSendToOwnerAccount.Controls.Add(Me.txtAmountToEscrow)
        Me.popupSendToOwnerAccount.Controls.Add(Me.LabelControl34)
        Me.popupSendToOwnerAccount.Controls.Add(Me.btnCancelSendToOwnerAccount)
        Me.popupSendToOwnerAccount.Location = New System.Drawing.Point(586, 598)
        Me.popupSendToOwnerAccount.Manager = Me.BarManager1
        Me.popupSendToOwnerAccount.Name = "popupSendToOwnerAccount"
        Me.popupSendToOwnerAccount.Size = New System.Drawing.Size(414, 149)
        Me.popupSendToOwnerAccount.TabIndex = 64
        Me.popupSendToOwnerAccount.Visible = False
        '
        'memoExistingEscrowPayments
        '
        Me.memoExistingEscrowPayments.Location = New System.Drawing.Point(16, 95)
        Me.memoExistingEscrowPayments.MenuManager = Me.BarManager1
        Me.memoExistingEscrowPayments.Name = "memoExistingEscrowPayments"
        Me.memoExistingEscrowPayments.Properties.ReadOnly = True
        Me.memoExistingEscrowPayments.Size = New System.Drawing.Size(386, 107)
        Me.memoExistingEscrowPayments.TabIndex = 78
        Me.memoExistingEscrowPayments.UseOptimizedRendering = True
        '
        'btnConfirmSendToOwnerAccount
        '
        Me.btnConfirmSendToOwnerAccount.Image = My.Resources.Resources.navEscrowAccount20
        Me.btnConfirmSendToOwnerAccount.Location = New System.Drawing.Point(330, 68)
        Me.btnConfirmSendToOwnerAccount.Name = "btnConfirmSendToOwnerAccount"
        Me.btnConfirmSendToOwnerAccount.Size = New System.Drawing.Size(72, 21)
        Me.btnConfirmSendToOwnerAccount.TabIndex = 77
        Me.btnConfirmSendToOwnerAccount.Text = "Send"
        '
        'txtEscrowDescription
        '
        Me.txtEscrowDescription.Location = New System.Drawing.Point(100, 42)
        Me.txtEscrowDescription.MenuManager = Me.BarManager1
        Me.txtEscrowDescription.Name = "txtEscrowDescription"
        Me.txtEscrowDescription.Properties.MaxLength = 100
        Me.txtEscrowDescription.Size = New System.Drawing.Size(302, 20)
        Me.txtEscrowDescription.TabIndex = 2
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(16, 47)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl32.TabIndex = 75
        Me.LabelControl32.Text = "Description"
        '
        'dteEscrowStatementDate
        '
        Me.dteEscrowStatementDate.EditValue = Nothing
        Me.dteEscrowStatementDate.Location = New System.Drawing.Point(274, 13)
        Me.dteEscrowStatementDate.Name = "dteEscrowStatementDate"
        Me.dteEscrowStatementDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.dteEscrowStatementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEscrowStatementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEscrowStatementDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteEscrowStatementDate.Size = New System.Drawing.Size(128, 20)
        Me.dteEscrowStatementDate.TabIndex = 1
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(190, 18)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl33.TabIndex = 73
        Me.LabelControl33.Text = "Statement Date"
        '
        'txtAmountToEscrow
        '
        Me.txtAmountToEscrow.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAmountToEscrow.Location = New System.Drawing.Point(100, 15)
        Me.txtAmountToEscrow.MenuManager = Me.BarManager1
        Me.txtAmountToEscrow.Name = "txtAmountToEscrow"
        Me.txtAmountToEscrow.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAmountToEscrow.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAmountToEscrow.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtAmountToEscrow.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmountToEscrow.Properties.Mask.EditMask = "f2"
        Me.txtAmountToEscrow.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmountToEscrow.Size = New System.Drawing.Size(72, 20)
        Me.txtAmountToEscrow.TabIndex = 0
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(16, 18)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl34.TabIndex = 71
        Me.LabelControl34.Text = "Amount"
        '
        'btnCancelSendToOwnerAccount
        '
        Me.btnCancelSendToOwnerAccount.Image = CType(resources.GetObject("btnCancelSendToOwnerAccount.Image"), System.Drawing.Image)
        Me.btnCancelSendToOwnerAccount.Location = New System.Drawing.Point(236, 68)
        Me.btnCancelSendToOwnerAccount.Name = "btnCancelSendToOwnerAccount"
        Me.btnCancelSendToOwnerAccount.Size = New System.Drawing.Size(72, 21)
        Me.btnCancelSendToOwnerAccount.TabIndex = 70
        Me.btnCancelSendToOwnerAccount.Text = "Cancel"
        '
        'grpAgentRateDetails
        '
        Me.grpAgentRateDetails.CaptionImage = My.Resources.Resources.navCurrencyTax16
        Me.grpAgentRateDetails.Controls.Add(Me.txtNetRentalRate)
        Me.grpAgentRateDetails.Controls.Add(Me.lblAgentCommission)
        Me.grpAgentRateDetails.Controls.Add(Me.lblAgentRentalRate)
        Me.grpAgentRateDetails.Controls.Add(Me.LabelControl31)
        Me.grpAgentRateDetails.Controls.Add(Me.LabelControl29)
        Me.grpAgentRateDetails.Controls.Add(Me.LabelControl27)
        Me.grpAgentRateDetails.Location = New System.Drawing.Point(422, 11)
        Me.grpAgentRateDetails.Name = "grpAgentRateDetails"
        Me.grpAgentRateDetails.Size = New System.Drawing.Size(211, 112)
        Me.grpAgentRateDetails.TabIndex = 51
        Me.grpAgentRateDetails.Text = "Supersite Agent Rate Details"
        Me.grpAgentRateDetails.Visible = False
        '
        'txtNetRentalRate
        '
        Me.txtNetRentalRate.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtNetRentalRate.Location = New System.Drawing.Point(138, 29)
        Me.txtNetRentalRate.MenuManager = Me.BarManager1
        Me.txtNetRentalRate.Name = "txtNetRentalRate"
        Me.txtNetRentalRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNetRentalRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNetRentalRate.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtNetRentalRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNetRentalRate.Properties.EditFormat.FormatString = "0.00"
        Me.txtNetRentalRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNetRentalRate.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtNetRentalRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNetRentalRate.Size = New System.Drawing.Size(61, 20)
        Me.txtNetRentalRate.TabIndex = 17
        '
        'lblAgentCommission
        '
        Me.lblAgentCommission.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAgentCommission.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAgentCommission.Location = New System.Drawing.Point(156, 84)
        Me.lblAgentCommission.Name = "lblAgentCommission"
        Me.lblAgentCommission.Size = New System.Drawing.Size(43, 13)
        Me.lblAgentCommission.TabIndex = 16
        Me.lblAgentCommission.Text = "0.00"
        '
        'lblAgentRentalRate
        '
        Me.lblAgentRentalRate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAgentRentalRate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAgentRentalRate.Location = New System.Drawing.Point(156, 56)
        Me.lblAgentRentalRate.Name = "lblAgentRentalRate"
        Me.lblAgentRentalRate.Size = New System.Drawing.Size(43, 18)
        Me.lblAgentRentalRate.TabIndex = 12
        Me.lblAgentRentalRate.Text = "0.00"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(9, 84)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl31.TabIndex = 15
        Me.LabelControl31.Text = "Agent Commission"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(9, 32)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl29.TabIndex = 13
        Me.LabelControl29.Text = "Net Rate (ex tax)"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(9, 58)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl27.TabIndex = 11
        Me.LabelControl27.Text = "Agent Rate (ex tax)"
        '
        'grpMCOwnerAmount
        '
        Me.grpMCOwnerAmount.CaptionImage = My.Resources.Resources.navAboutSecureTrack
        Me.grpMCOwnerAmount.Controls.Add(Me.btnCleaningFeeSplit)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblMCCleanFee)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblMCCleanFeeLabel)
        Me.grpMCOwnerAmount.Controls.Add(Me.radUseCalculatedMCCommission)
        Me.grpMCOwnerAmount.Controls.Add(Me.txtOverrideCommission)
        Me.grpMCOwnerAmount.Controls.Add(Me.LabelControl21)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblTotalBookingFee)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblBookingFeeLabel)
        Me.grpMCOwnerAmount.Controls.Add(Me.txtMCCommissionPercent)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblAmountToOwner)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblTotalMCAmount)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblTotalExtras)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblCalculateMCCommission)
        Me.grpMCOwnerAmount.Controls.Add(Me.LabelControl25)
        Me.grpMCOwnerAmount.Controls.Add(Me.LabelControl23)
        Me.grpMCOwnerAmount.Controls.Add(Me.lblTotalExtrasLabel)
        Me.grpMCOwnerAmount.Controls.Add(Me.LabelControl3)
        Me.grpMCOwnerAmount.Location = New System.Drawing.Point(640, 11)
        Me.grpMCOwnerAmount.Name = "grpMCOwnerAmount"
        Me.grpMCOwnerAmount.Size = New System.Drawing.Size(209, 276)
        Me.grpMCOwnerAmount.TabIndex = 50
        Me.grpMCOwnerAmount.Text = "MC / Owner Amounts"
        '
        'btnCleaningFeeSplit
        '
        Me.btnCleaningFeeSplit.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnCleaningFeeSplit.DropDownControl = Me.popupCleanFeeSplit
        Me.btnCleaningFeeSplit.Location = New System.Drawing.Point(112, 147)
        Me.btnCleaningFeeSplit.MenuManager = Me.BarManager1
        Me.btnCleaningFeeSplit.Name = "btnCleaningFeeSplit"
        Me.btnCleaningFeeSplit.Size = New System.Drawing.Size(43, 19)
        Me.btnCleaningFeeSplit.TabIndex = 39
        Me.btnCleaningFeeSplit.Text = "Edit"
        Me.btnCleaningFeeSplit.ToolTip = "Edit % split of clean fee between MC and Owner"
        '
        'popupCleanFeeSplit
        '
        Me.popupCleanFeeSplit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupCleanFeeSplit.Controls.Add(Me.btnUpdateCleanFeePercent)
        Me.popupCleanFeeSplit.Controls.Add(Me.txtPercentOfCleanToMC)
        Me.popupCleanFeeSplit.Controls.Add(Me.LabelControl44)
        Me.popupCleanFeeSplit.Controls.Add(Me.LabelControl4)
        Me.popupCleanFeeSplit.Location = New System.Drawing.Point(1391, 616)
        Me.popupCleanFeeSplit.Manager = Me.BarManager1
        Me.popupCleanFeeSplit.Name = "popupCleanFeeSplit"
        Me.popupCleanFeeSplit.ShowCloseButton = True
        Me.popupCleanFeeSplit.Size = New System.Drawing.Size(154, 68)
        Me.popupCleanFeeSplit.TabIndex = 89
        Me.popupCleanFeeSplit.Visible = False
        '
        'btnUpdateCleanFeePercent
        '
        Me.btnUpdateCleanFeePercent.Location = New System.Drawing.Point(93, 35)
        Me.btnUpdateCleanFeePercent.Name = "btnUpdateCleanFeePercent"
        Me.btnUpdateCleanFeePercent.Size = New System.Drawing.Size(50, 22)
        Me.btnUpdateCleanFeePercent.TabIndex = 3
        Me.btnUpdateCleanFeePercent.Text = "Update"
        Me.btnUpdateCleanFeePercent.UseVisualStyleBackColor = True
        '
        'txtPercentOfCleanToMC
        '
        Me.txtPercentOfCleanToMC.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPercentOfCleanToMC.Location = New System.Drawing.Point(11, 36)
        Me.txtPercentOfCleanToMC.MenuManager = Me.BarManager1
        Me.txtPercentOfCleanToMC.Name = "txtPercentOfCleanToMC"
        Me.txtPercentOfCleanToMC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPercentOfCleanToMC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPercentOfCleanToMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPercentOfCleanToMC.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtPercentOfCleanToMC.Size = New System.Drawing.Size(44, 20)
        Me.txtPercentOfCleanToMC.TabIndex = 2
        '
        'LabelControl44
        '
        Me.LabelControl44.Location = New System.Drawing.Point(61, 39)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl44.TabIndex = 1
        Me.LabelControl44.Text = "%"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 13)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Percent of Clean Fee to MC"
        '
        'lblMCCleanFee
        '
        Me.lblMCCleanFee.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMCCleanFee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMCCleanFee.Location = New System.Drawing.Point(158, 148)
        Me.lblMCCleanFee.Name = "lblMCCleanFee"
        Me.lblMCCleanFee.Size = New System.Drawing.Size(44, 16)
        Me.lblMCCleanFee.TabIndex = 91
        Me.lblMCCleanFee.Text = "0.00"
        '
        'lblMCCleanFeeLabel
        '
        Me.lblMCCleanFeeLabel.Location = New System.Drawing.Point(8, 149)
        Me.lblMCCleanFeeLabel.Name = "lblMCCleanFeeLabel"
        Me.lblMCCleanFeeLabel.Size = New System.Drawing.Size(89, 13)
        Me.lblMCCleanFeeLabel.TabIndex = 90
        Me.lblMCCleanFeeLabel.Text = "x% of clean to MC"
        '
        'txtOverrideCommission
        '
        Me.txtOverrideCommission.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtOverrideCommission.Enabled = False
        Me.txtOverrideCommission.Location = New System.Drawing.Point(152, 58)
        Me.txtOverrideCommission.MenuManager = Me.BarManager1
        Me.txtOverrideCommission.Name = "txtOverrideCommission"
        Me.txtOverrideCommission.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOverrideCommission.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtOverrideCommission.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtOverrideCommission.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOverrideCommission.Properties.EditFormat.FormatString = "0.00"
        Me.txtOverrideCommission.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOverrideCommission.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtOverrideCommission.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOverrideCommission.Properties.ValidateOnEnterKey = True
        Me.txtOverrideCommission.Size = New System.Drawing.Size(50, 20)
        Me.txtOverrideCommission.TabIndex = 3
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(8, 126)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "Commission to MC"
        '
        'lblTotalBookingFee
        '
        Me.lblTotalBookingFee.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalBookingFee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotalBookingFee.Location = New System.Drawing.Point(158, 171)
        Me.lblTotalBookingFee.Name = "lblTotalBookingFee"
        Me.lblTotalBookingFee.Size = New System.Drawing.Size(44, 16)
        Me.lblTotalBookingFee.TabIndex = 14
        Me.lblTotalBookingFee.Text = "0.00"
        '
        'lblBookingFeeLabel
        '
        Me.lblBookingFeeLabel.Location = New System.Drawing.Point(8, 172)
        Me.lblBookingFeeLabel.Name = "lblBookingFeeLabel"
        Me.lblBookingFeeLabel.Size = New System.Drawing.Size(87, 13)
        Me.lblBookingFeeLabel.TabIndex = 13
        Me.lblBookingFeeLabel.Text = "Booking fee to MC"
        '
        'txtMCCommissionPercent
        '
        Me.txtMCCommissionPercent.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtMCCommissionPercent.Location = New System.Drawing.Point(152, 89)
        Me.txtMCCommissionPercent.MenuManager = Me.BarManager1
        Me.txtMCCommissionPercent.Name = "txtMCCommissionPercent"
        Me.txtMCCommissionPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMCCommissionPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMCCommissionPercent.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtMCCommissionPercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMCCommissionPercent.Properties.EditFormat.FormatString = "0.00"
        Me.txtMCCommissionPercent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMCCommissionPercent.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtMCCommissionPercent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMCCommissionPercent.Properties.ValidateOnEnterKey = True
        Me.txtMCCommissionPercent.Size = New System.Drawing.Size(50, 20)
        Me.txtMCCommissionPercent.TabIndex = 11
        '
        'lblAmountToOwner
        '
        Me.lblAmountToOwner.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAmountToOwner.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAmountToOwner.Location = New System.Drawing.Point(158, 240)
        Me.lblAmountToOwner.Name = "lblAmountToOwner"
        Me.lblAmountToOwner.Size = New System.Drawing.Size(44, 16)
        Me.lblAmountToOwner.TabIndex = 10
        Me.lblAmountToOwner.Text = "0.00"
        '
        'lblTotalMCAmount
        '
        Me.lblTotalMCAmount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalMCAmount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotalMCAmount.Location = New System.Drawing.Point(158, 217)
        Me.lblTotalMCAmount.Name = "lblTotalMCAmount"
        Me.lblTotalMCAmount.Size = New System.Drawing.Size(44, 16)
        Me.lblTotalMCAmount.TabIndex = 8
        Me.lblTotalMCAmount.Text = "0.00"
        '
        'lblTotalExtras
        '
        Me.lblTotalExtras.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalExtras.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotalExtras.Location = New System.Drawing.Point(158, 194)
        Me.lblTotalExtras.Name = "lblTotalExtras"
        Me.lblTotalExtras.Size = New System.Drawing.Size(44, 16)
        Me.lblTotalExtras.TabIndex = 6
        Me.lblTotalExtras.Text = "0.00"
        '
        'lblCalculateMCCommission
        '
        Me.lblCalculateMCCommission.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblCalculateMCCommission.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCalculateMCCommission.Location = New System.Drawing.Point(158, 125)
        Me.lblCalculateMCCommission.Name = "lblCalculateMCCommission"
        Me.lblCalculateMCCommission.Size = New System.Drawing.Size(44, 16)
        Me.lblCalculateMCCommission.TabIndex = 4
        Me.lblCalculateMCCommission.Text = "0.00"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(8, 241)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl25.TabIndex = 9
        Me.LabelControl25.Text = "Total amount to Owner"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(8, 218)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl23.TabIndex = 7
        Me.LabelControl23.Text = "Total amount to MC"
        '
        'lblTotalExtrasLabel
        '
        Me.lblTotalExtrasLabel.Location = New System.Drawing.Point(8, 195)
        Me.lblTotalExtrasLabel.Name = "lblTotalExtrasLabel"
        Me.lblTotalExtrasLabel.Size = New System.Drawing.Size(62, 13)
        Me.lblTotalExtrasLabel.TabIndex = 5
        Me.lblTotalExtrasLabel.Text = "Extras to MC"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "MC Commission amount"
        '
        'tbGuestPayments
        '
        Me.tbGuestPayments.Controls.Add(Me.grpBalanceDue)
        Me.tbGuestPayments.Controls.Add(Me.GroupControl10)
        Me.tbGuestPayments.Controls.Add(Me.GroupControl9)
        Me.tbGuestPayments.Controls.Add(Me.GroupControl7)
        Me.tbGuestPayments.Controls.Add(Me.gridPayments)
        Me.tbGuestPayments.Image = My.Resources.Resources.navCurrencyTax16
        Me.tbGuestPayments.Name = "tbGuestPayments"
        Me.tbGuestPayments.Size = New System.Drawing.Size(859, 543)
        Me.tbGuestPayments.Text = "Payments Received"
        '
        'grpBalanceDue
        '
        Me.grpBalanceDue.CaptionImage = CType(resources.GetObject("grpBalanceDue.CaptionImage"), System.Drawing.Image)
        Me.grpBalanceDue.Controls.Add(Me.pnlBalanceReminder)
        Me.grpBalanceDue.Controls.Add(Me.dteBalanceDue)
        Me.grpBalanceDue.Controls.Add(Me.LabelControl49)
        Me.grpBalanceDue.Location = New System.Drawing.Point(557, 287)
        Me.grpBalanceDue.Name = "grpBalanceDue"
        Me.grpBalanceDue.Size = New System.Drawing.Size(274, 210)
        Me.grpBalanceDue.TabIndex = 10
        Me.grpBalanceDue.Text = "Balance Due Settings"
        '
        'pnlBalanceReminder
        '
        Me.pnlBalanceReminder.Controls.Add(Me.LabelControl46)
        Me.pnlBalanceReminder.Controls.Add(Me.LabelControl47)
        Me.pnlBalanceReminder.Controls.Add(Me.radSendAutoBalanceDueReminder)
        Me.pnlBalanceReminder.Controls.Add(Me.dteAutoReminderSentDate)
        Me.pnlBalanceReminder.Controls.Add(Me.LabelControl48)
        Me.pnlBalanceReminder.Controls.Add(Me.btnSendBalanceDueReminder)
        Me.pnlBalanceReminder.Location = New System.Drawing.Point(7, 55)
        Me.pnlBalanceReminder.Name = "pnlBalanceReminder"
        Me.pnlBalanceReminder.Size = New System.Drawing.Size(257, 147)
        Me.pnlBalanceReminder.TabIndex = 17
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl46.TabIndex = 7
        Me.LabelControl46.Text = "Automated email reminders"
        '
        'LabelControl47
        '
        Me.LabelControl47.Location = New System.Drawing.Point(10, 119)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl47.TabIndex = 13
        Me.LabelControl47.Text = "Email balance reminder now"
        '
        'radSendAutoBalanceDueReminder
        '
        Me.radSendAutoBalanceDueReminder.Location = New System.Drawing.Point(164, 6)
        Me.radSendAutoBalanceDueReminder.MenuManager = Me.BarManager1
        Me.radSendAutoBalanceDueReminder.Name = "radSendAutoBalanceDueReminder"
        Me.radSendAutoBalanceDueReminder.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("<Null>", "Default"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Enabled"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Disabled")})
        Me.radSendAutoBalanceDueReminder.Size = New System.Drawing.Size(81, 67)
        Me.radSendAutoBalanceDueReminder.TabIndex = 8
        '
        'dteAutoReminderSentDate
        '
        Me.dteAutoReminderSentDate.Location = New System.Drawing.Point(164, 82)
        Me.dteAutoReminderSentDate.MenuManager = Me.BarManager1
        Me.dteAutoReminderSentDate.Name = "dteAutoReminderSentDate"
        Me.dteAutoReminderSentDate.Properties.DisplayFormat.FormatString = "d"
        Me.dteAutoReminderSentDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    End Sub

End Class
