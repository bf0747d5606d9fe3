Partial Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.colAmountDue.AppearanceCell.Options.UseTextOptions = True
        Me.colAmountDue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountDue.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmountDue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountDue.Caption = "Amt Due"
        Me.colAmountDue.CustomizationCaption = "Amount due from guest"
        Me.colAmountDue.DisplayFormat.FormatString = "0.00"
        Me.colAmountDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountDue.FieldName = "AmountDue"
        Me.colAmountDue.Name = "colAmountDue"
        Me.colAmountDue.OptionsColumn.AllowEdit = False
        Me.colAmountDue.Visible = True
        Me.colAmountDue.VisibleIndex = 8
        Me.colOwnerBooking.Caption = "GridColumn32"
        Me.colOwnerBooking.FieldName = "OwnerBooking"
        Me.colOwnerBooking.Name = "colOwnerBooking"
        Me.colOwnerBooking.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Bal Due Date"
        Me.GridColumn34.DisplayFormat.FormatString = "d"
        Me.GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn34.FieldName = "BalanceDueDate"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        '
        'colTentitiveExpireDate
        '
        Me.colTentitiveExpireDate.Caption = "Tentative Expire Date"
        Me.colTentitiveExpireDate.FieldName = "TentitiveExpireDate"
        Me.colTentitiveExpireDate.Name = "colTentitiveExpireDate"
        Me.colTentitiveExpireDate.OptionsColumn.AllowEdit = False
        '
        'colSupersiteAgent
        '
        Me.colSupersiteAgent.Caption = "Supersite Agent"
        Me.colSupersiteAgent.FieldName = "MCName"
        Me.colSupersiteAgent.Name = "colSupersiteAgent"
        Me.colSupersiteAgent.OptionsColumn.AllowEdit = False
        Me.colSupersiteAgent.Width = 100
        '
        'colContactAgent
        '
        Me.colContactAgent.Caption = "Referrer"
        Me.colContactAgent.FieldName = "FileAs"
        Me.colContactAgent.Name = "colContactAgent"
        Me.colContactAgent.OptionsColumn.AllowEdit = False
        Me.colContactAgent.Width = 100
        '
        'GridView2
        '
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentDate, Me.colAmount, Me.colDescription})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Nothing, "")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsDetail.ShowDetailTabs = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colPaymentDate
        '
        Me.colPaymentDate.Caption = "PaymentDate"
        Me.colPaymentDate.FieldName = "PaymentDate"
        Me.colPaymentDate.Name = "colPaymentDate"
        Me.colPaymentDate.Visible = True
        Me.colPaymentDate.VisibleIndex = 0
        Me.colPaymentDate.Width = 122
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 1
        Me.colAmount.Width = 105
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Width = 800
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem1, Me.BarStaticItem2, Me.BarStaticItem3, Me.BarStaticItem4, Me.BarStaticItem5, Me.BarSubItem1, Me.mnuMoveBooking, Me.mnuCancelMoveBookingPopup, Me.mnuPrintBooking, Me.mnuCancelBooking, Me.mnuViewRatesAndExtras, Me.BarEditItem1, Me.BarEditItem2, Me.BarEditItem3, Me.BarLargeButtonItem1, Me.mnuSendConfirmation, Me.mnuCreditCardPaymentLink, Me.mnuAddNewBooking, Me.mnuViewHistory, Me.mnuBookingHistory, Me.BarButtonItem1, Me.BarEditItem4, Me.BarEditItem5, Me.BarEditItem6, Me.mnuAddBookingAction, Me.mnuBookingActionHistory, Me.mnuViewUploadedImages, Me.mnuDeleteBooking})
        Me.BarManager1.MaxItemId = 29
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPopupContainerEdit1, Me.RepositoryItemPopupContainerEdit2, Me.RepositoryItemTextEdit3, Me.RepositoryItemTextEdit4, Me.RepositoryItemTextEdit5, Me.RepositoryItemMemoEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1850, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 868)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1850, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 868)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1850, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 868)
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
        Me.mnuSendConfirmation.DropDownControl = Me.popupGuestBookingConfirmation
        Me.mnuSendConfirmation.Glyph = My.Resources.Resources.navContactForm16
        Me.mnuSendConfirmation.Id = 15
        Me.mnuSendConfirmation.Name = "mnuSendConfirmation"
        '
        'popupGuestBookingConfirmation
        '
        Me.popupGuestBookingConfirmation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupGuestBookingConfirmation.CloseOnLostFocus = False
        Me.popupGuestBookingConfirmation.CloseOnOuterMouseClick = False
        Me.popupGuestBookingConfirmation.Controls.Add(Me.LabelControl16)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.gleTemplate)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.btnPreview)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.lblEmailAddress)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.ckCopyToSelf)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.radOwnerOrGuestConfirmation)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.btnCancelGuestBookingConfirmationPopup)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.btnSendGuestBookingConfirmation)
        Me.popupGuestBookingConfirmation.Controls.Add(Me.txtGuestConfEmailAddress)
        Me.popupGuestBookingConfirmation.Location = New System.Drawing.Point(1082, 193)
        Me.popupGuestBookingConfirmation.Manager = Me.BarManager1
        Me.popupGuestBookingConfirmation.Name = "popupGuestBookingConfirmation"
        Me.popupGuestBookingConfirmation.Size = New System.Drawing.Size(354, 160)
        Me.popupGuestBookingConfirmation.TabIndex = 17
        Me.popupGuestBookingConfirmation.Visible = False
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(8, 51)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl16.TabIndex = 18
        Me.LabelControl16.Text = "Template"
        '
        'gleTemplate
        '
        Me.gleTemplate.EditValue = ""
        Me.gleTemplate.Location = New System.Drawing.Point(64, 47)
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
        Me.btnPreview.Location = New System.Drawing.Point(207, 117)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(72, 25)
        Me.btnPreview.TabIndex = 16
        Me.btnPreview.Text = "Preview"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Location = New System.Drawing.Point(9, 80)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(37, 13)
        Me.lblEmailAddress.TabIndex = 15
        Me.lblEmailAddress.Text = "Email to"
        '
        'ckCopyToSelf
        '
        Me.ckCopyToSelf.Location = New System.Drawing.Point(3, 104)
        Me.ckCopyToSelf.MenuManager = Me.BarManager1
        Me.ckCopyToSelf.Name = "ckCopyToSelf"
        Me.ckCopyToSelf.Properties.Caption = "Copy to self?"
        Me.ckCopyToSelf.Size = New System.Drawing.Size(107, 19)
        Me.ckCopyToSelf.TabIndex = 14
        Me.ckCopyToSelf.TabStop = False
        '
        'radOwnerOrGuestConfirmation
        '
        Me.radOwnerOrGuestConfirmation.EditValue = CType(0, Short)
        Me.radOwnerOrGuestConfirmation.Location = New System.Drawing.Point(5, 7)
        Me.radOwnerOrGuestConfirmation.MenuManager = Me.BarManager1
        Me.radOwnerOrGuestConfirmation.Name = "radOwnerOrGuestConfirmation"
        Me.radOwnerOrGuestConfirmation.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Owner Confirmation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Guest Confirmation")})
        Me.radOwnerOrGuestConfirmation.Size = New System.Drawing.Size(346, 28)
        Me.radOwnerOrGuestConfirmation.TabIndex = 12
        '
        'btnCancelGuestBookingConfirmationPopup
        '
        Me.btnCancelGuestBookingConfirmationPopup.Image = My.Resources.Resources.navCancel16
        Me.btnCancelGuestBookingConfirmationPopup.Location = New System.Drawing.Point(138, 117)
        Me.btnCancelGuestBookingConfirmationPopup.Name = "btnCancelGuestBookingConfirmationPopup"
        Me.btnCancelGuestBookingConfirmationPopup.Size = New System.Drawing.Size(63, 25)
        Me.btnCancelGuestBookingConfirmationPopup.TabIndex = 11
        Me.btnCancelGuestBookingConfirmationPopup.Text = "Cancel"
        '
        'btnSendGuestBookingConfirmation
        '
        Me.btnSendGuestBookingConfirmation.Image = My.Resources.Resources.webIcon16x161
        Me.btnSendGuestBookingConfirmation.Location = New System.Drawing.Point(285, 117)
        Me.btnSendGuestBookingConfirmation.Name = "btnSendGuestBookingConfirmation"
        Me.btnSendGuestBookingConfirmation.Size = New System.Drawing.Size(63, 25)
        Me.btnSendGuestBookingConfirmation.TabIndex = 10
        Me.btnSendGuestBookingConfirmation.Text = "Send"
        '
        'txtGuestConfEmailAddress
        '
        Me.txtGuestConfEmailAddress.Location = New System.Drawing.Point(64, 78)
        Me.txtGuestConfEmailAddress.MenuManager = Me.BarManager1
        Me.txtGuestConfEmailAddress.Name = "txtGuestConfEmailAddress"
        Me.txtGuestConfEmailAddress.Size = New System.Drawing.Size(287, 20)
        Me.txtGuestConfEmailAddress.TabIndex = 2
        Me.txtGuestConfEmailAddress.Visible = False
        '
        'mnuCreditCardPaymentLink
        '
        Me.mnuCreditCardPaymentLink.ActAsDropDown = True
        Me.mnuCreditCardPaymentLink.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.mnuCreditCardPaymentLink.Caption = "Credit Card Payment Link"
        Me.mnuCreditCardPaymentLink.DropDownControl = Me.popupCardLink
        Me.mnuCreditCardPaymentLink.Glyph = My.Resources.Resources.ViewSavedQuotes16
        Me.mnuCreditCardPaymentLink.Id = 16
        Me.mnuCreditCardPaymentLink.Name = "mnuCreditCardPaymentLink"
        '
        'popupCardLink
        '
        Me.popupCardLink.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupCardLink.Controls.Add(Me.btnCCCopyToClipboard)
        Me.popupCardLink.Controls.Add(Me.lnkCCPaymentLink)
        Me.popupCardLink.Controls.Add(Me.txtCCAmount)
        Me.popupCardLink.Controls.Add(Me.LabelControl20)
        Me.popupCardLink.Controls.Add(Me.radCCPaymentType)
        Me.popupCardLink.Controls.Add(Me.LabelControl19)
        Me.popupCardLink.Location = New System.Drawing.Point(967, 30)
        Me.popupCardLink.Manager = Me.BarManager1
        Me.popupCardLink.Name = "popupCardLink"
        Me.popupCardLink.ShowCloseButton = True
        Me.popupCardLink.Size = New System.Drawing.Size(254, 148)
        Me.popupCardLink.TabIndex = 11
        Me.popupCardLink.Visible = False
        '
        'btnCCCopyToClipboard
        '
        Me.btnCCCopyToClipboard.Image = My.Resources.Resources.navCopy16
        Me.btnCCCopyToClipboard.Location = New System.Drawing.Point(115, 94)
        Me.btnCCCopyToClipboard.Name = "btnCCCopyToClipboard"
        Me.btnCCCopyToClipboard.Size = New System.Drawing.Size(127, 25)
        Me.btnCCCopyToClipboard.TabIndex = 5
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
        Me.txtCCAmount.TabIndex = 3
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Location = New System.Drawing.Point(21, 62)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(114, 36)
        Me.LabelControl20.TabIndex = 2
        Me.LabelControl20.Text = "Amount (blank for user definable)"
        '
        'radCCPaymentType
        '
        Me.radCCPaymentType.EditValue = 0
        Me.radCCPaymentType.Location = New System.Drawing.Point(115, 16)
        Me.radCCPaymentType.MenuManager = Me.BarManager1
        Me.radCCPaymentType.Name = "radCCPaymentType"
        Me.radCCPaymentType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Rental Payment"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Security Deposit")})
        Me.radCCPaymentType.Size = New System.Drawing.Size(127, 46)
        Me.radCCPaymentType.TabIndex = 1
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(21, 21)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl19.TabIndex = 0
        Me.LabelControl19.Text = "Payment Type"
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
        'mnuDeleteBooking
        '
        Me.mnuDeleteBooking.Caption = "Delete Booking"
        Me.mnuDeleteBooking.Glyph = My.Resources.Resources.navCancel16
        Me.mnuDeleteBooking.Id = 28
        Me.mnuDeleteBooking.Name = "mnuDeleteBooking"
        '
        'pnlBottomMenuBar
        '
        Me.pnlBottomMenuBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBottomMenuBar.Controls.Add(Me.btnViewAmountToOwner)
        Me.pnlBottomMenuBar.Controls.Add(Me.btnRefresh)
        Me.pnlBottomMenuBar.Controls.Add(Me.dtShowBookingsSince)
        Me.pnlBottomMenuBar.Controls.Add(Me.LabelControl1)
        Me.pnlBottomMenuBar.Controls.Add(Me.btnAddBooking)
        Me.pnlBottomMenuBar.Controls.Add(Me.ckShowCancelled)
        Me.pnlBottomMenuBar.Controls.Add(Me.btnPrintBooking)
        Me.pnlBottomMenuBar.Controls.Add(Me.ckShowComments)
        Me.pnlBottomMenuBar.Controls.Add(Me.btnDeleteBooking)
        Me.pnlBottomMenuBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottomMenuBar.Location = New System.Drawing.Point(0, 567)
        Me.pnlBottomMenuBar.Name = "pnlBottomMenuBar"
        Me.pnlBottomMenuBar.Size = New System.Drawing.Size(571, 68)
        Me.pnlBottomMenuBar.TabIndex = 27
        '
        'btnViewAmountToOwner
        '
        Me.btnViewAmountToOwner.Location = New System.Drawing.Point(364, 4)
        Me.btnViewAmountToOwner.Name = "btnViewAmountToOwner"
        Me.btnViewAmountToOwner.Size = New System.Drawing.Size(68, 22)
        Me.btnViewAmountToOwner.TabIndex = 10
        Me.btnViewAmountToOwner.Text = "Owner Rate"
        Me.btnViewAmountToOwner.ToolTip = "This is for an owner to view the rate they will get from an MC booking"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.navRefresh16
        Me.btnRefresh.Location = New System.Drawing.Point(364, 30)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(69, 24)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "Refresh"
        '
        'dtShowBookingsSince
        '
        Me.dtShowBookingsSince.EditValue = Nothing
        Me.dtShowBookingsSince.Location = New System.Drawing.Point(239, 34)
        Me.dtShowBookingsSince.MenuManager = Me.BarManager1
        Me.dtShowBookingsSince.Name = "dtShowBookingsSince"
        Me.dtShowBookingsSince.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtShowBookingsSince.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtShowBookingsSince.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtShowBookingsSince.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtShowBookingsSince.Size = New System.Drawing.Size(110, 20)
        Me.dtShowBookingsSince.TabIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(239, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "Show bookings since"
        '
        'btnAddBooking
        '
        Me.btnAddBooking.Image = My.Resources.Resources.navAddBooking16
        Me.btnAddBooking.Location = New System.Drawing.Point(6, 35)
        Me.btnAddBooking.Name = "btnAddBooking"
        Me.btnAddBooking.Size = New System.Drawing.Size(109, 26)
        Me.btnAddBooking.TabIndex = 6
        Me.btnAddBooking.Text = "Add Booking"
        '
        'ckShowCancelled
        '
        Me.ckShowCancelled.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "ShowCancelled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckShowCancelled.EditValue = True
        Me.ckShowCancelled.Location = New System.Drawing.Point(121, 34)
        Me.ckShowCancelled.MenuManager = Me.BarManager1
        Me.ckShowCancelled.Name = "ckShowCancelled"
        Me.ckShowCancelled.Properties.Caption = "Show Cancelled?"
        Me.ckShowCancelled.Size = New System.Drawing.Size(112, 19)
        Me.ckShowCancelled.TabIndex = 5
        '
        'btnPrintBooking
        '
        Me.btnPrintBooking.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintBooking.Location = New System.Drawing.Point(475, 30)
        Me.btnPrintBooking.Name = "btnPrintBooking"
        Me.btnPrintBooking.Size = New System.Drawing.Size(66, 24)
        Me.btnPrintBooking.TabIndex = 4
        Me.btnPrintBooking.Text = "Print"
        '
        'ckShowComments
        '
        Me.ckShowComments.Location = New System.Drawing.Point(121, 8)
        Me.ckShowComments.MenuManager = Me.BarManager1
        Me.ckShowComments.Name = "ckShowComments"
        Me.ckShowComments.Properties.Caption = "Show Comments"
        Me.ckShowComments.Size = New System.Drawing.Size(124, 19)
        Me.ckShowComments.TabIndex = 3
        '
        'btnDeleteBooking
        '
        Me.btnDeleteBooking.Image = My.Resources.Resources.navDeleteBooking16
        Me.btnDeleteBooking.Location = New System.Drawing.Point(6, 6)
        Me.btnDeleteBooking.Name = "btnDeleteBooking"
        Me.btnDeleteBooking.Size = New System.Drawing.Size(109, 26)
        Me.btnDeleteBooking.TabIndex = 0
        Me.btnDeleteBooking.Text = "Cancel Booking"
        '
        'tabBookingDetails
        '
        Me.tabBookingDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabBookingDetails.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabBookingDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.tabBookingDetails.Location = New System.Drawing.Point(571, 0)
        Me.tabBookingDetails.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabBookingDetails.Name = "tabBookingDetails"
        Me.tabBookingDetails.SelectedTabPage = Me.tabGeneral
        Me.tabBookingDetails.Size = New System.Drawing.Size(359, 635)
        Me.tabBookingDetails.TabIndex = 26
        Me.tabBookingDetails.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabStatus, Me.tabMoreInfo, Me.tabGuestList, Me.tabClean})
        '
        'tabGeneral
        '
        Me.tabGeneral.AutoScroll = True
        Me.tabGeneral.Controls.Add(Me.NavBarControlBookingsGeneral)
        Me.tabGeneral.Image = My.Resources.Resources.navAttach16
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(354, 582)
        Me.tabGeneral.Text = "General"
        '
        'NavBarControlBookingsGeneral
        '
        Me.NavBarControlBookingsGeneral.ActiveGroup = Me.NavBarGeneralDetails
        Me.NavBarControlBookingsGeneral.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControlBookingsGeneral.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControlBookingsGeneral.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControlBookingsGeneral.Controls.Add(Me.ArrivalDepartureTab)
        Me.NavBarControlBookingsGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBarControlBookingsGeneral.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGeneralDetails, Me.NavBarArrivalDeparture, Me.NavBarPartySize, Me.NavBarBookingRequirements})
        Me.NavBarControlBookingsGeneral.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControlBookingsGeneral.Name = "NavBarControlBookingsGeneral"
        Me.NavBarControlBookingsGeneral.OptionsNavPane.ExpandedWidth = 354
        Me.NavBarControlBookingsGeneral.Size = New System.Drawing.Size(354, 582)
        Me.NavBarControlBookingsGeneral.TabIndex = 65
        Me.NavBarControlBookingsGeneral.Text = "NavBarControl1"
        '
        'NavBarGeneralDetails
        '
        Me.NavBarGeneralDetails.Caption = "General Details"
        Me.NavBarGeneralDetails.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGeneralDetails.Expanded = True
        Me.NavBarGeneralDetails.GroupClientHeight = 218
        Me.NavBarGeneralDetails.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGeneralDetails.Name = "NavBarGeneralDetails"
        Me.NavBarGeneralDetails.SmallImage = My.Resources.Resources.navReset16
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtImportedBookingRef)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl18)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtSupplierRef)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblSupplierRef)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.gleAgent)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblSupersiteAgent)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.btnRateDetails)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.gleReferrer)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl21)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblReferrer)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtName)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.dteDateBooked)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtBookingID)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl30)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtLBC)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.pnlBookingCategory)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl22)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl27)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(352, 217)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'txtImportedBookingRef
        '
        Me.txtImportedBookingRef.Location = New System.Drawing.Point(240, 10)
        Me.txtImportedBookingRef.Name = "txtImportedBookingRef"
        Me.txtImportedBookingRef.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImportedBookingRef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtImportedBookingRef.Properties.MaxLength = 30
        Me.txtImportedBookingRef.Size = New System.Drawing.Size(100, 20)
        ToolTipTitleItem10.Text = "Original Booking Ref"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "This is if you have migrated from a previous property management system, and show" & _
    "s the booking reference from that system."
        SuperToolTip1.Items.Add(ToolTipTitleItem10)
        SuperToolTip1.Items.Add(ToolTipItem10)
        Me.txtImportedBookingRef.SuperTip = SuperToolTip1
        Me.txtImportedBookingRef.TabIndex = 1
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(167, 13)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl18.TabIndex = 81
        Me.LabelControl18.Text = "Original Ref"
        '
        'txtSupplierRef
        '
        Me.txtSupplierRef.Location = New System.Drawing.Point(240, 156)
        Me.txtSupplierRef.Name = "txtSupplierRef"
        Me.txtSupplierRef.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSupplierRef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSupplierRef.Properties.MaxLength = 15
        Me.txtSupplierRef.Size = New System.Drawing.Size(100, 20)
        ToolTipTitleItem11.Text = "Supplier Reference"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "If this is an agent booking, then shows the suppliers reference for this booking." & _
    ""
        SuperToolTip2.Items.Add(ToolTipTitleItem11)
        SuperToolTip2.Items.Add(ToolTipItem11)
        Me.txtSupplierRef.SuperTip = SuperToolTip2
        Me.txtSupplierRef.TabIndex = 80
        '
        'lblSupplierRef
        '
        Me.lblSupplierRef.Location = New System.Drawing.Point(240, 140)
        Me.lblSupplierRef.Name = "lblSupplierRef"
        Me.lblSupplierRef.Size = New System.Drawing.Size(59, 13)
        Me.lblSupplierRef.TabIndex = 79
        Me.lblSupplierRef.Text = "Supplier Ref"
        '
        'gleAgent
        '
        Me.gleAgent.EditValue = 0
        Me.gleAgent.Location = New System.Drawing.Point(89, 182)
        Me.gleAgent.MenuManager = Me.BarManager1
        Me.gleAgent.Name = "gleAgent"
        Me.gleAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAgent.Properties.DisplayMember = "Company"
        Me.gleAgent.Properties.NullText = ""
        Me.gleAgent.Properties.ValueMember = "ID"
        Me.gleAgent.Properties.View = Me.GridView3
        Me.gleAgent.Size = New System.Drawing.Size(135, 20)
        Me.gleAgent.TabIndex = 6
        Me.gleAgent.ToolTip = "This is if the booking was booked by an external booking agent (supersite)"
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsCustomization.AllowGroup = False
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.EnableAppearanceOddRow = True
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowColumnHeaders = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
    End Sub

End Class
