Partial Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTotalBookingSummary))
        Dim ImageTilesLayer1 As DevExpress.XtraMap.ImageTilesLayer = New DevExpress.XtraMap.ImageTilesLayer()
        Dim BingMapDataProvider1 As DevExpress.XtraMap.BingMapDataProvider = New DevExpress.XtraMap.BingMapDataProvider()
        Dim VectorItemsLayer1 As DevExpress.XtraMap.VectorItemsLayer = New DevExpress.XtraMap.VectorItemsLayer()
        Me.dteAutoReminderSentDate.Properties.ReadOnly = True
        Me.dteAutoReminderSentDate.Size = New System.Drawing.Size(81, 20)
        Me.dteAutoReminderSentDate.TabIndex = 12
        '
        'LabelControl48
        '
        Me.LabelControl48.Location = New System.Drawing.Point(10, 85)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(139, 13)
        Me.LabelControl48.TabIndex = 9
        Me.LabelControl48.Text = "Date reminder email last sent"
        '
        'btnSendBalanceDueReminder
        '
        Me.btnSendBalanceDueReminder.Image = CType(resources.GetObject("btnSendBalanceDueReminder.Image"), System.Drawing.Image)
        Me.btnSendBalanceDueReminder.Location = New System.Drawing.Point(164, 110)
        Me.btnSendBalanceDueReminder.Name = "btnSendBalanceDueReminder"
        Me.btnSendBalanceDueReminder.Size = New System.Drawing.Size(81, 29)
        Me.btnSendBalanceDueReminder.TabIndex = 11
        Me.btnSendBalanceDueReminder.Text = "Send now"
        '
        'dteBalanceDue
        '
        Me.dteBalanceDue.EditValue = Nothing
        Me.dteBalanceDue.Location = New System.Drawing.Point(126, 28)
        Me.dteBalanceDue.Name = "dteBalanceDue"
        Me.dteBalanceDue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBalanceDue.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteBalanceDue.Size = New System.Drawing.Size(126, 20)
        Me.dteBalanceDue.TabIndex = 16
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(17, 31)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl49.TabIndex = 15
        Me.LabelControl49.Text = "Balance due date"
        '
        'GroupControl10
        '
        Me.GroupControl10.CaptionImage = CType(resources.GetObject("GroupControl10.CaptionImage"), System.Drawing.Image)
        Me.GroupControl10.Controls.Add(Me.btnTakeLiveCardPayment)
        Me.GroupControl10.Controls.Add(Me.btnCardLink)
        Me.GroupControl10.Location = New System.Drawing.Point(557, 114)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(274, 66)
        Me.GroupControl10.TabIndex = 9
        Me.GroupControl10.Text = "Credit Card Payments"
        '
        'btnTakeLiveCardPayment
        '
        Me.btnTakeLiveCardPayment.Location = New System.Drawing.Point(148, 27)
        Me.btnTakeLiveCardPayment.Name = "btnTakeLiveCardPayment"
        Me.btnTakeLiveCardPayment.Size = New System.Drawing.Size(116, 28)
        Me.btnTakeLiveCardPayment.TabIndex = 1
        Me.btnTakeLiveCardPayment.Text = "Take Payment Now.."
        '
        'btnCardLink
        '
        Me.btnCardLink.Appearance.Options.UseTextOptions = True
        Me.btnCardLink.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCardLink.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnCardLink.DropDownControl = Me.popupCardLink
        Me.btnCardLink.Image = My.Resources.Resources.navMcCCProcessing16
        Me.btnCardLink.Location = New System.Drawing.Point(17, 27)
        Me.btnCardLink.MenuManager = Me.BarManager1
        Me.btnCardLink.Name = "btnCardLink"
        Me.btnCardLink.Size = New System.Drawing.Size(110, 28)
        Me.btnCardLink.TabIndex = 0
        Me.btnCardLink.Text = "Payment Link"
        Me.btnCardLink.ToolTip = "Generate link to Credit Card payment screen for this guest"
        '
        'GroupControl9
        '
        Me.GroupControl9.CaptionImage = CType(resources.GetObject("GroupControl9.CaptionImage"), System.Drawing.Image)
        Me.GroupControl9.Controls.Add(Me.lblBalanceDue)
        Me.GroupControl9.Controls.Add(Me.LabelControl28)
        Me.GroupControl9.Controls.Add(Me.lblPaidToDate)
        Me.GroupControl9.Controls.Add(Me.LabelControl26)
        Me.GroupControl9.Controls.Add(Me.lblBookingTotal)
        Me.GroupControl9.Controls.Add(Me.LabelControl24)
        Me.GroupControl9.Location = New System.Drawing.Point(557, 186)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(274, 95)
        Me.GroupControl9.TabIndex = 8
        Me.GroupControl9.Text = "Totals"
        '
        'lblBalanceDue
        '
        Me.lblBalanceDue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBalanceDue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBalanceDue.Location = New System.Drawing.Point(116, 67)
        Me.lblBalanceDue.Name = "lblBalanceDue"
        Me.lblBalanceDue.Size = New System.Drawing.Size(71, 13)
        Me.lblBalanceDue.TabIndex = 5
        Me.lblBalanceDue.Text = "lblBalanceDue"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(11, 28)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl28.TabIndex = 0
        Me.LabelControl28.Text = "Booking Total"
        '
        'lblPaidToDate
        '
        Me.lblPaidToDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPaidToDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPaidToDate.Location = New System.Drawing.Point(116, 47)
        Me.lblPaidToDate.Name = "lblPaidToDate"
        Me.lblPaidToDate.Size = New System.Drawing.Size(71, 14)
        Me.lblPaidToDate.TabIndex = 4
        Me.lblPaidToDate.Text = "lblPaidToDate"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(11, 47)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl26.TabIndex = 1
        Me.LabelControl26.Text = "Rental Amount Paid"
        '
        'lblBookingTotal
        '
        Me.lblBookingTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBookingTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBookingTotal.Location = New System.Drawing.Point(116, 28)
        Me.lblBookingTotal.Name = "lblBookingTotal"
        Me.lblBookingTotal.Size = New System.Drawing.Size(71, 13)
        Me.lblBookingTotal.TabIndex = 3
        Me.lblBookingTotal.Text = "lblBookingTotal"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(11, 67)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl24.TabIndex = 2
        Me.LabelControl24.Text = "Amount Due"
        '
        'GroupControl7
        '
        Me.GroupControl7.CaptionImage = CType(resources.GetObject("GroupControl7.CaptionImage"), System.Drawing.Image)
        Me.GroupControl7.Controls.Add(Me.btnGuestBookingConfirmation)
        Me.GroupControl7.Controls.Add(Me.btnAddGuestPayment)
        Me.GroupControl7.Controls.Add(Me.btnDeletePayment)
        Me.GroupControl7.Location = New System.Drawing.Point(557, 3)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(274, 104)
        Me.GroupControl7.TabIndex = 7
        Me.GroupControl7.Text = "Payments"
        '
        'btnGuestBookingConfirmation
        '
        Me.btnGuestBookingConfirmation.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnGuestBookingConfirmation.DropDownControl = Me.popupGuestBookingConfirmation
        Me.btnGuestBookingConfirmation.Image = CType(resources.GetObject("btnGuestBookingConfirmation.Image"), System.Drawing.Image)
        Me.btnGuestBookingConfirmation.Location = New System.Drawing.Point(126, 62)
        Me.btnGuestBookingConfirmation.MenuManager = Me.BarManager1
        Me.btnGuestBookingConfirmation.Name = "btnGuestBookingConfirmation"
        Me.btnGuestBookingConfirmation.Size = New System.Drawing.Size(138, 28)
        Me.btnGuestBookingConfirmation.TabIndex = 11
        Me.btnGuestBookingConfirmation.Text = "Email Confirmation.."
        '
        'popupGuestBookingConfirmation
        '
        Me.popupGuestBookingConfirmation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupGuestBookingConfirmation.CloseOnLostFocus = False
        Me.popupGuestBookingConfirmation.CloseOnOuterMouseClick = False
        Me.popupGuestBookingConfirmation.Controls.Add(Me.LabelControl11)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.gleTemplate)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.btnPreview)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.LabelControl14)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.ckCopyToSelf)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.btnCancelGuestBookingConfirmationPopup)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.btnSendGuestBookingConfirmation)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.txtGuestConfEmailAddress)
        Me.popupGuestBookingConfirmation.Location = New System.Drawing.Point(1240, 25)
        Me.popupGuestBookingConfirmation.Manager = Me.BarManager1
        Me.popupGuestBookingConfirmation.Name = "popupGuestBookingConfirmation"
        Me.popupGuestBookingConfirmation.Size = New System.Drawing.Size(354, 117)
        Me.popupGuestBookingConfirmation.TabIndex = 99
        Me.popupGuestBookingConfirmation.Visible = False
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(8, 12)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl11.TabIndex = 18
        Me.LabelControl11.Text = "Template"
        '
        'gleTemplate
        '
        Me.gleTemplate.EditValue = ""
        Me.gleTemplate.Location = New System.Drawing.Point(64, 8)
        Me.gleTemplate.MenuManager = Me.BarManager1
        Me.gleTemplate.Name = "gleTemplate"
        Me.gleTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleTemplate.Properties.DisplayMember = "TemplateName"
        Me.gleTemplate.Properties.NullText = "No template selected"
        Me.gleTemplate.Properties.ValueMember = "ID"
        Me.gleTemplate.Properties.View = Me.GridView12
        Me.gleTemplate.Size = New System.Drawing.Size(287, 20)
        Me.gleTemplate.TabIndex = 17
        '
        'GridView12
        '
        Me.GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19})
        Me.GridView12.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView12.Name = "GridView12"
        Me.GridView12.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView12.OptionsView.ShowGroupPanel = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Template"
        Me.GridColumn19.FieldName = "TemplateName"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'btnPreview
        '
        Me.btnPreview.Image = My.Resources.Resources.navPreview16
        Me.btnPreview.Location = New System.Drawing.Point(207, 78)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(72, 25)
        Me.btnPreview.TabIndex = 16
        Me.btnPreview.Text = "Preview"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(9, 41)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl14.TabIndex = 15
        Me.LabelControl14.Text = "Email to"
        '
        'ckCopyToSelf
        '
        Me.ckCopyToSelf.Location = New System.Drawing.Point(3, 65)
        Me.ckCopyToSelf.MenuManager = Me.BarManager1
        Me.ckCopyToSelf.Name = "ckCopyToSelf"
        Me.ckCopyToSelf.Properties.Caption = "Copy to self?"
        Me.ckCopyToSelf.Size = New System.Drawing.Size(107, 19)
        Me.ckCopyToSelf.TabIndex = 14
        Me.ckCopyToSelf.TabStop = False
        '
        'btnCancelGuestBookingConfirmationPopup
        '
        Me.btnCancelGuestBookingConfirmationPopup.Image = My.Resources.Resources.navCancel16
        Me.btnCancelGuestBookingConfirmationPopup.Location = New System.Drawing.Point(138, 78)
        Me.btnCancelGuestBookingConfirmationPopup.Name = "btnCancelGuestBookingConfirmationPopup"
        Me.btnCancelGuestBookingConfirmationPopup.Size = New System.Drawing.Size(63, 25)
        Me.btnCancelGuestBookingConfirmationPopup.TabIndex = 11
        Me.btnCancelGuestBookingConfirmationPopup.Text = "Cancel"
        '
        'btnSendGuestBookingConfirmation
        '
        Me.btnSendGuestBookingConfirmation.Image = My.Resources.Resources.webIcon16x161
        Me.btnSendGuestBookingConfirmation.Location = New System.Drawing.Point(285, 78)
        Me.btnSendGuestBookingConfirmation.Name = "btnSendGuestBookingConfirmation"
        Me.btnSendGuestBookingConfirmation.Size = New System.Drawing.Size(63, 25)
        Me.btnSendGuestBookingConfirmation.TabIndex = 10
        Me.btnSendGuestBookingConfirmation.Text = "Send"
        '
        'txtGuestConfEmailAddress
        '
        Me.txtGuestConfEmailAddress.Location = New System.Drawing.Point(64, 39)
        Me.txtGuestConfEmailAddress.MenuManager = Me.BarManager1
        Me.txtGuestConfEmailAddress.Name = "txtGuestConfEmailAddress"
        Me.txtGuestConfEmailAddress.Size = New System.Drawing.Size(287, 20)
        Me.txtGuestConfEmailAddress.TabIndex = 2
        '
        'btnAddGuestPayment
        '
        Me.btnAddGuestPayment.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnAddGuestPayment.DropDownControl = Me.popupAddGuestPayment
        Me.btnAddGuestPayment.Image = My.Resources.Resources.navDollar16
        Me.btnAddGuestPayment.Location = New System.Drawing.Point(17, 25)
        Me.btnAddGuestPayment.MenuManager = Me.BarManager1
        Me.btnAddGuestPayment.Name = "btnAddGuestPayment"
        Me.btnAddGuestPayment.Size = New System.Drawing.Size(77, 28)
        Me.btnAddGuestPayment.TabIndex = 1
        Me.btnAddGuestPayment.Text = "Add"
        '
        'popupAddGuestPayment
        '
        Me.popupAddGuestPayment.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddGuestPayment.CloseOnOuterMouseClick = False
        Me.popupAddGuestPayment.Controls.Add(Me.LabelControl57)
        Me.popupAddGuestPayment.Controls.Add(Me.LabelControl51)
        Me.popupAddGuestPayment.Controls.Add(Me.radGuestPaymentMethod)
        Me.popupAddGuestPayment.Controls.Add(Me.btnCancelAddGP)
        Me.popupAddGuestPayment.Controls.Add(Me.txtCurrency1Amount)
        Me.popupAddGuestPayment.Controls.Add(Me.lblPaymentRecd)
        Me.popupAddGuestPayment.Controls.Add(Me.dtePaymentReceived)
        Me.popupAddGuestPayment.Controls.Add(Me.LabelControl22)
        Me.popupAddGuestPayment.Controls.Add(Me.radType)
        Me.popupAddGuestPayment.Controls.Add(Me.btnAddPayment)
        Me.popupAddGuestPayment.Controls.Add(Me.lblCurrency1)
        Me.popupAddGuestPayment.Controls.Add(Me.txtPaymentDescription)
        Me.popupAddGuestPayment.Location = New System.Drawing.Point(879, 12)
        Me.popupAddGuestPayment.Manager = Me.BarManager1
        Me.popupAddGuestPayment.Name = "popupAddGuestPayment"
        Me.popupAddGuestPayment.Size = New System.Drawing.Size(296, 275)
        Me.popupAddGuestPayment.TabIndex = 74
        Me.popupAddGuestPayment.Visible = False
        '
        'LabelControl57
        '
        Me.LabelControl57.Location = New System.Drawing.Point(13, 94)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl57.TabIndex = 77
        Me.LabelControl57.Text = "Payment Method"
        '
        'LabelControl51
        '
        Me.LabelControl51.Location = New System.Drawing.Point(59, 61)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl51.TabIndex = 76
        Me.LabelControl51.Text = "Payment Type"
        '
        'radGuestPaymentMethod
        '
        Me.radGuestPaymentMethod.EditValue = 0
        Me.radGuestPaymentMethod.Location = New System.Drawing.Point(13, 113)
        Me.radGuestPaymentMethod.MenuManager = Me.BarManager1
        Me.radGuestPaymentMethod.Name = "radGuestPaymentMethod"
        Me.radGuestPaymentMethod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Credit Card"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Check"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Cash"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Wire"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Other"), New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "Not Specified")})
        Me.radGuestPaymentMethod.Size = New System.Drawing.Size(265, 70)
        Me.radGuestPaymentMethod.TabIndex = 75
        '
        'btnCancelAddGP
        '
        Me.btnCancelAddGP.Image = My.Resources.Resources.navCancel16
        Me.btnCancelAddGP.Location = New System.Drawing.Point(128, 239)
        Me.btnCancelAddGP.Name = "btnCancelAddGP"
        Me.btnCancelAddGP.Size = New System.Drawing.Size(74, 25)
        Me.btnCancelAddGP.TabIndex = 74
        Me.btnCancelAddGP.Text = "Cancel"
        '
        'txtCurrency1Amount
        '
        Me.txtCurrency1Amount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCurrency1Amount.Location = New System.Drawing.Point(150, 35)
        Me.txtCurrency1Amount.MenuManager = Me.BarManager1
        Me.txtCurrency1Amount.Name = "txtCurrency1Amount"
        Me.txtCurrency1Amount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCurrency1Amount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCurrency1Amount.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtCurrency1Amount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCurrency1Amount.Properties.Mask.EditMask = "f2"
        Me.txtCurrency1Amount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCurrency1Amount.Size = New System.Drawing.Size(87, 20)
        Me.txtCurrency1Amount.TabIndex = 1
        '
        'lblPaymentRecd
        '
        Me.lblPaymentRecd.Location = New System.Drawing.Point(13, 12)
        Me.lblPaymentRecd.Name = "lblPaymentRecd"
        Me.lblPaymentRecd.Size = New System.Drawing.Size(115, 13)
        Me.lblPaymentRecd.TabIndex = 1
        Me.lblPaymentRecd.Text = "Date Payment Received"
        '
        'dtePaymentReceived
        '
        Me.dtePaymentReceived.EditValue = Nothing
        Me.dtePaymentReceived.Location = New System.Drawing.Point(150, 9)
        Me.dtePaymentReceived.Name = "dtePaymentReceived"
        Me.dtePaymentReceived.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtePaymentReceived.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtePaymentReceived.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtePaymentReceived.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtePaymentReceived.Size = New System.Drawing.Size(128, 20)
        Me.dtePaymentReceived.TabIndex = 0
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(13, 197)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(212, 13)
        Me.LabelControl22.TabIndex = 3
        Me.LabelControl22.Text = "Description (e.g. Down payment or Balance)"
        '
        'radType
        '
        Me.radType.EditValue = 0
        Me.radType.Location = New System.Drawing.Point(150, 61)
        Me.radType.Name = "radType"
        Me.radType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Rental Payment"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Security Deposit")})
        Me.radType.Size = New System.Drawing.Size(128, 46)
        Me.radType.TabIndex = 7
        '
        'btnAddPayment
        '
        Me.btnAddPayment.Image = My.Resources.Resources.navDollar16
        Me.btnAddPayment.Location = New System.Drawing.Point(221, 239)
        Me.btnAddPayment.Name = "btnAddPayment"
        Me.btnAddPayment.Size = New System.Drawing.Size(57, 25)
        Me.btnAddPayment.TabIndex = 2
        Me.btnAddPayment.Text = "Add"
        '
        'lblCurrency1
        '
        Me.lblCurrency1.Location = New System.Drawing.Point(91, 38)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(37, 13)
        Me.lblCurrency1.TabIndex = 5
        Me.lblCurrency1.Text = "Amount"
        '
        'txtPaymentDescription
        '
        Me.txtPaymentDescription.Location = New System.Drawing.Point(13, 213)
        Me.txtPaymentDescription.Name = "txtPaymentDescription"
        Me.txtPaymentDescription.Properties.MaxLength = 50
        Me.txtPaymentDescription.Size = New System.Drawing.Size(265, 20)
        Me.txtPaymentDescription.TabIndex = 2
        '
        'btnDeletePayment
        '
        Me.btnDeletePayment.Image = My.Resources.Resources.navCancel16
        Me.btnDeletePayment.Location = New System.Drawing.Point(17, 62)
        Me.btnDeletePayment.Name = "btnDeletePayment"
        Me.btnDeletePayment.Size = New System.Drawing.Size(77, 28)
        Me.btnDeletePayment.TabIndex = 0
        Me.btnDeletePayment.Text = "Delete"
        Me.btnDeletePayment.ToolTip = "Delete selected payment"
        '
        'gridPayments
        '
        Me.gridPayments.DataSource = Me.BSGuestPayments
        Me.gridPayments.Dock = System.Windows.Forms.DockStyle.Left
        Me.gridPayments.Location = New System.Drawing.Point(0, 0)
        Me.gridPayments.MainView = Me.GridViewGuestPayments
        Me.gridPayments.Name = "gridPayments"
        Me.gridPayments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.glePaymentType, Me.glePaymentMethod})
        Me.gridPayments.Size = New System.Drawing.Size(538, 543)
        Me.gridPayments.TabIndex = 6
        Me.gridPayments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGuestPayments})
        '
        'GridViewGuestPayments
        '
        Me.GridViewGuestPayments.ColumnPanelRowHeight = 5
        Me.GridViewGuestPayments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentDate1, Me.colAmount1, Me.colDescription1, Me.colPaymentType, Me.colPaymentMethod})
        Me.GridViewGuestPayments.GridControl = Me.gridPayments
        Me.GridViewGuestPayments.Name = "GridViewGuestPayments"
        Me.GridViewGuestPayments.OptionsCustomization.AllowRowSizing = True
        Me.GridViewGuestPayments.OptionsView.ShowGroupPanel = False
        Me.GridViewGuestPayments.RowHeight = 3
        '
        'colPaymentDate1
        '
        Me.colPaymentDate1.Caption = "Date"
        Me.colPaymentDate1.DisplayFormat.FormatString = "d"
        Me.colPaymentDate1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colPaymentDate1.FieldName = "PaymentDate"
        Me.colPaymentDate1.Name = "colPaymentDate1"
        Me.colPaymentDate1.OptionsColumn.FixedWidth = True
        Me.colPaymentDate1.Tag = New Date(2009, 3, 22, 14, 30, 17, 588)
        Me.colPaymentDate1.Visible = True
        Me.colPaymentDate1.VisibleIndex = 0
        Me.colPaymentDate1.Width = 85
        '
        'colAmount1
        '
        Me.colAmount1.AppearanceCell.Options.UseTextOptions = True
        Me.colAmount1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmount1.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmount1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmount1.Caption = "Amount"
        Me.colAmount1.DisplayFormat.FormatString = "0.00"
        Me.colAmount1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount1.FieldName = "Currency1Amount"
        Me.colAmount1.Name = "colAmount1"
        Me.colAmount1.OptionsColumn.FixedWidth = True
        Me.colAmount1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Currency1Amount", "{0}")})
        Me.colAmount1.Visible = True
        Me.colAmount1.VisibleIndex = 4
        Me.colAmount1.Width = 60
        '
        'colDescription1
        '
        Me.colDescription1.Caption = "Description"
        Me.colDescription1.FieldName = "Description"
        Me.colDescription1.Name = "colDescription1"
        Me.colDescription1.Visible = True
        Me.colDescription1.VisibleIndex = 3
        Me.colDescription1.Width = 180
        '
        'colPaymentType
        '
        Me.colPaymentType.Caption = "Payment Type"
        Me.colPaymentType.ColumnEdit = Me.glePaymentType
        Me.colPaymentType.FieldName = "Type"
        Me.colPaymentType.Name = "colPaymentType"
        Me.colPaymentType.OptionsColumn.FixedWidth = True
        Me.colPaymentType.Visible = True
        Me.colPaymentType.VisibleIndex = 1
        Me.colPaymentType.Width = 100
        '
        'glePaymentType
        '
        Me.glePaymentType.AutoHeight = False
        Me.glePaymentType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePaymentType.DisplayMember = "Type"
        Me.glePaymentType.Name = "glePaymentType"
        Me.glePaymentType.PopupFormSize = New System.Drawing.Size(0, 50)
        Me.glePaymentType.ValueMember = "ID"
        Me.glePaymentType.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "Type"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'colPaymentMethod
        '
        Me.colPaymentMethod.Caption = "Payment Method"
        Me.colPaymentMethod.ColumnEdit = Me.glePaymentMethod
        Me.colPaymentMethod.FieldName = "PaymentMethod"
        Me.colPaymentMethod.Name = "colPaymentMethod"
        Me.colPaymentMethod.OptionsColumn.FixedWidth = True
        Me.colPaymentMethod.Visible = True
        Me.colPaymentMethod.VisibleIndex = 2
        Me.colPaymentMethod.Width = 100
        '
        'glePaymentMethod
        '
        Me.glePaymentMethod.AutoHeight = False
        Me.glePaymentMethod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePaymentMethod.DisplayMember = "PaymentMethod"
        Me.glePaymentMethod.Name = "glePaymentMethod"
        Me.glePaymentMethod.PopupFormSize = New System.Drawing.Size(0, 130)
        Me.glePaymentMethod.ValueMember = "ID"
        Me.glePaymentMethod.View = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "PaymentMethod"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'tbArrivalInformation
        '
        Me.tbArrivalInformation.Controls.Add(Me.Map1)
        Me.tbArrivalInformation.Controls.Add(Me.txtArrivalInformation)
        Me.tbArrivalInformation.Controls.Add(Me.PanelControl1)
        Me.tbArrivalInformation.Image = CType(resources.GetObject("tbArrivalInformation.Image"), System.Drawing.Image)
        Me.tbArrivalInformation.Name = "tbArrivalInformation"
        Me.tbArrivalInformation.Size = New System.Drawing.Size(859, 543)
        Me.tbArrivalInformation.Text = "Arrival Information"
        '
        'Map1
        '
        Me.Map1.Dock = System.Windows.Forms.DockStyle.Fill
        ImageTilesLayer1.DataProvider = BingMapDataProvider1
        Me.Map1.Layers.Add(ImageTilesLayer1)
        Me.Map1.Layers.Add(VectorItemsLayer1)
        Me.Map1.Location = New System.Drawing.Point(409, 40)
        Me.Map1.Name = "Map1"
        Me.Map1.Size = New System.Drawing.Size(450, 503)
        Me.Map1.TabIndex = 2
        '
        'txtArrivalInformation
        '
        Me.txtArrivalInformation.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtArrivalInformation.Location = New System.Drawing.Point(0, 40)
        Me.txtArrivalInformation.MenuManager = Me.BarManager1
        Me.txtArrivalInformation.Name = "txtArrivalInformation"
        Me.txtArrivalInformation.Size = New System.Drawing.Size(409, 503)
        Me.txtArrivalInformation.TabIndex = 0
        Me.txtArrivalInformation.UseOptimizedRendering = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCopyArrivalInfoToClipBoard)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(859, 40)
        Me.PanelControl1.TabIndex = 1
        '
        'btnCopyArrivalInfoToClipBoard
        '
        Me.btnCopyArrivalInfoToClipBoard.Image = CType(resources.GetObject("btnCopyArrivalInfoToClipBoard.Image"), System.Drawing.Image)
        Me.btnCopyArrivalInfoToClipBoard.Location = New System.Drawing.Point(5, 10)
        Me.btnCopyArrivalInfoToClipBoard.Name = "btnCopyArrivalInfoToClipBoard"
        Me.btnCopyArrivalInfoToClipBoard.Size = New System.Drawing.Size(124, 25)
        Me.btnCopyArrivalInfoToClipBoard.TabIndex = 0
        Me.btnCopyArrivalInfoToClipBoard.Text = "Copy to Clipboard"
        '
        'tbGeneral
        '
        Me.tbGeneral.Controls.Add(Me.pnlAOACategory)
        Me.tbGeneral.Controls.Add(Me.WB1)
        Me.tbGeneral.Controls.Add(Me.radPaymentMethod)
        Me.tbGeneral.Controls.Add(Me.lblPaymentMethod)
        Me.tbGeneral.Controls.Add(Me.btnMakeTentitive)
        Me.tbGeneral.Controls.Add(Me.grpTentitiveBooking)
        Me.tbGeneral.Controls.Add(Me.lblEmailAddress)
        Me.tbGeneral.Controls.Add(Me.LabelControl56)
        Me.tbGeneral.Controls.Add(Me.lblNumberOfNights)
        Me.tbGeneral.Controls.Add(Me.LabelControl55)
        Me.tbGeneral.Controls.Add(Me.lblDepartureDate)
        Me.tbGeneral.Controls.Add(Me.lblArrivalDate)
        Me.tbGeneral.Controls.Add(Me.lblGuestName)
        Me.tbGeneral.Controls.Add(Me.lblBookingID)
        Me.tbGeneral.Controls.Add(Me.lblThisIsAQuote)
        Me.tbGeneral.Controls.Add(Me.LabelControl54)
        Me.tbGeneral.Controls.Add(Me.LabelControl53)
        Me.tbGeneral.Controls.Add(Me.LabelControl52)
        Me.tbGeneral.Controls.Add(Me.lblBookingIDlabel)
        Me.tbGeneral.Image = CType(resources.GetObject("tbGeneral.Image"), System.Drawing.Image)
        Me.tbGeneral.Name = "tbGeneral"
        Me.tbGeneral.Size = New System.Drawing.Size(859, 543)
        Me.tbGeneral.Text = "General"
        '
        'pnlAOACategory
        '
        Me.pnlAOACategory.Controls.Add(Me.gleAOACategory)
        Me.pnlAOACategory.Controls.Add(Me.LabelControl19)
        Me.pnlAOACategory.Location = New System.Drawing.Point(281, 233)
        Me.pnlAOACategory.Name = "pnlAOACategory"
        Me.pnlAOACategory.Size = New System.Drawing.Size(244, 65)
        Me.pnlAOACategory.TabIndex = 22
        '
        'gleAOACategory
        '
        Me.gleAOACategory.Location = New System.Drawing.Point(5, 32)
        Me.gleAOACategory.MenuManager = Me.BarManager1
        Me.gleAOACategory.Name = "gleAOACategory"
        Me.gleAOACategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAOACategory.Properties.DisplayMember = "Description"
        Me.gleAOACategory.Properties.ValueMember = "ID"
        Me.gleAOACategory.Properties.View = Me.GridView1
        Me.gleAOACategory.Size = New System.Drawing.Size(234, 20)
        Me.gleAOACategory.TabIndex = 1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "ID"
        Me.GridColumn2.FieldName = "ID"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "AOA Category"
        Me.GridColumn3.FieldName = "Description"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Rank"
        Me.GridColumn4.FieldName = "Rank"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(5, 9)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl19.TabIndex = 0
        Me.LabelControl19.Text = "AOA Category Booked"
        '
        'WB1
        '
        Me.WB1.AllowWebBrowserDrop = False
        Me.WB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WB1.IsWebBrowserContextMenuEnabled = False
        Me.WB1.Location = New System.Drawing.Point(0, 410)
        Me.WB1.Margin = New System.Windows.Forms.Padding(0)
        Me.WB1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB1.Name = "WB1"
        Me.WB1.ScriptErrorsSuppressed = True
    End Sub

End Class
