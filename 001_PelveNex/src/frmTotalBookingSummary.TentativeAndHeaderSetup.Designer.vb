Partial Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTotalBookingSummary))
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.WB1.Size = New System.Drawing.Size(859, 133)
        Me.WB1.TabIndex = 21
        Me.WB1.Url = New System.Uri("", System.UriKind.Relative)
        Me.radPaymentMethod.EditValue = 0
        Me.radPaymentMethod.Location = New System.Drawing.Point(160, 202)
        Me.radPaymentMethod.MenuManager = Me.BarManager1
        Me.radPaymentMethod.Name = "radPaymentMethod"
        Me.radPaymentMethod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Credit Card"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Check"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Cash"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Wire"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Other"), New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "Not Specified")})
        Me.radPaymentMethod.Size = New System.Drawing.Size(115, 124)
        Me.radPaymentMethod.TabIndex = 20
        Me.lblPaymentMethod.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblPaymentMethod.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblPaymentMethod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPaymentMethod.Location = New System.Drawing.Point(28, 202)
        Me.lblPaymentMethod.Name = "lblPaymentMethod"
        Me.lblPaymentMethod.Size = New System.Drawing.Size(126, 79)
        Me.lblPaymentMethod.TabIndex = 19
        Me.lblPaymentMethod.Text = "Chosen payment method. This is the payment method the guest initially selected on" & _
    " the online booker."
        Me.btnMakeTentitive.Image = CType(resources.GetObject("btnMakeTentitive.Image"), System.Drawing.Image)
        Me.btnMakeTentitive.Location = New System.Drawing.Point(417, 23)
        Me.btnMakeTentitive.Name = "btnMakeTentitive"
        Me.btnMakeTentitive.Size = New System.Drawing.Size(108, 26)
        ToolTipTitleItem9.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = CType(resources.GetObject("ToolTipTitleItem7.Image"), System.Drawing.Image)
        ToolTipTitleItem9.Text = "Make Tentative Booking"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "To convert this booking to a tentative booking, click here. The clean will be rem" & _
    "oved and you can set an expiry date for when the booking will expire"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem15)
        Me.btnMakeTentitive.SuperTip = SuperToolTip9
        Me.btnMakeTentitive.TabIndex = 18
        Me.btnMakeTentitive.Text = "Make Tentative"
        Me.grpTentitiveBooking.Controls.Add(Me.btnExpireNow)
        Me.grpTentitiveBooking.Controls.Add(Me.LabelControl8)
        Me.grpTentitiveBooking.Controls.Add(Me.btnSaveTentitiveDate)
        Me.grpTentitiveBooking.Controls.Add(Me.dteTentitiveExpireDate)
        Me.grpTentitiveBooking.Controls.Add(Me.LabelControl7)
        Me.grpTentitiveBooking.Controls.Add(Me.btnConfirmTentitiveBooking)
        Me.grpTentitiveBooking.Controls.Add(Me.LabelControl6)
        Me.grpTentitiveBooking.Location = New System.Drawing.Point(417, 23)
        Me.grpTentitiveBooking.Name = "grpTentitiveBooking"
        Me.grpTentitiveBooking.Size = New System.Drawing.Size(420, 183)
        Me.grpTentitiveBooking.TabIndex = 17
        Me.grpTentitiveBooking.Text = "Tentitve Booking"
        Me.grpTentitiveBooking.Visible = False
        '
        'btnExpireNow
        '
        Me.btnExpireNow.Image = CType(resources.GetObject("btnExpireNow.Image"), System.Drawing.Image)
        Me.btnExpireNow.Location = New System.Drawing.Point(335, 138)
        Me.btnExpireNow.Name = "btnExpireNow"
        Me.btnExpireNow.Size = New System.Drawing.Size(69, 26)
        Me.btnExpireNow.TabIndex = 6
        Me.btnExpireNow.Text = "Expire"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(20, 107)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(305, 62)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = resources.GetString("LabelControl8.Text")
        '
        'btnSaveTentitiveDate
        '
        Me.btnSaveTentitiveDate.Image = CType(resources.GetObject("btnSaveTentitiveDate.Image"), System.Drawing.Image)
        Me.btnSaveTentitiveDate.Location = New System.Drawing.Point(335, 78)
        Me.btnSaveTentitiveDate.Name = "btnSaveTentitiveDate"
        Me.btnSaveTentitiveDate.Size = New System.Drawing.Size(69, 26)
        Me.btnSaveTentitiveDate.TabIndex = 4
        Me.btnSaveTentitiveDate.Text = "Save"
        '
        'dteTentitiveExpireDate
        '
        Me.dteTentitiveExpireDate.EditValue = Nothing
        Me.dteTentitiveExpireDate.Location = New System.Drawing.Point(191, 81)
        Me.dteTentitiveExpireDate.MenuManager = Me.BarManager1
        Me.dteTentitiveExpireDate.Name = "dteTentitiveExpireDate"
        Me.dteTentitiveExpireDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteTentitiveExpireDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTentitiveExpireDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTentitiveExpireDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteTentitiveExpireDate.Size = New System.Drawing.Size(134, 20)
        Me.dteTentitiveExpireDate.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(20, 84)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(148, 13)
        Me.LabelControl7.TabIndex = 2
        Me.LabelControl7.Text = "Date tentative booking expires"
        '
        'btnConfirmTentitiveBooking
        '
        Me.btnConfirmTentitiveBooking.Image = CType(resources.GetObject("btnConfirmTentitiveBooking.Image"), System.Drawing.Image)
        Me.btnConfirmTentitiveBooking.Location = New System.Drawing.Point(335, 39)
        Me.btnConfirmTentitiveBooking.Name = "btnConfirmTentitiveBooking"
        Me.btnConfirmTentitiveBooking.Size = New System.Drawing.Size(69, 26)
        Me.btnConfirmTentitiveBooking.TabIndex = 1
        Me.btnConfirmTentitiveBooking.Text = "Confirm"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(20, 37)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(305, 33)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "This is a tentative booking. Click 'Confim' to convert it to a confirmed booking"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblEmailAddress.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEmailAddress.Location = New System.Drawing.Point(160, 159)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(218, 22)
        Me.lblEmailAddress.TabIndex = 16
        Me.lblEmailAddress.Text = "Email"
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(28, 163)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl56.TabIndex = 15
        Me.LabelControl56.Text = "Email"
        '
        'lblNumberOfNights
        '
        Me.lblNumberOfNights.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumberOfNights.Location = New System.Drawing.Point(160, 131)
        Me.lblNumberOfNights.Name = "lblNumberOfNights"
        Me.lblNumberOfNights.Size = New System.Drawing.Size(52, 19)
        Me.lblNumberOfNights.TabIndex = 12
        Me.lblNumberOfNights.Text = "Nights"
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(28, 135)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl55.TabIndex = 11
        Me.LabelControl55.Text = "Num of Nights"
        '
        'lblDepartureDate
        '
        Me.lblDepartureDate.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDepartureDate.Location = New System.Drawing.Point(160, 103)
        Me.lblDepartureDate.Name = "lblDepartureDate"
        Me.lblDepartureDate.Size = New System.Drawing.Size(127, 19)
        Me.lblDepartureDate.TabIndex = 10
        Me.lblDepartureDate.Text = "Departure Date"
        '
        'lblArrivalDate
        '
        Me.lblArrivalDate.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblArrivalDate.Location = New System.Drawing.Point(160, 75)
        Me.lblArrivalDate.Name = "lblArrivalDate"
        Me.lblArrivalDate.Size = New System.Drawing.Size(99, 19)
        Me.lblArrivalDate.TabIndex = 9
        Me.lblArrivalDate.Text = "Arrival Date"
        '
        'lblGuestName
        '
        Me.lblGuestName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGuestName.Location = New System.Drawing.Point(160, 47)
        Me.lblGuestName.Name = "lblGuestName"
        Me.lblGuestName.Size = New System.Drawing.Size(99, 19)
        Me.lblGuestName.TabIndex = 8
        Me.lblGuestName.Text = "Guest Name"
        '
        'lblBookingID
        '
        Me.lblBookingID.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBookingID.Location = New System.Drawing.Point(160, 19)
        Me.lblBookingID.Name = "lblBookingID"
        Me.lblBookingID.Size = New System.Drawing.Size(90, 19)
        Me.lblBookingID.TabIndex = 7
        Me.lblBookingID.Text = "Booking ID"
        '
        'lblThisIsAQuote
        '
        Me.lblThisIsAQuote.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblThisIsAQuote.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblThisIsAQuote.Location = New System.Drawing.Point(285, 21)
        Me.lblThisIsAQuote.Name = "lblThisIsAQuote"
        Me.lblThisIsAQuote.Size = New System.Drawing.Size(81, 13)
        Me.lblThisIsAQuote.TabIndex = 6
        Me.lblThisIsAQuote.Text = "This is a quote"
        Me.lblThisIsAQuote.Visible = False
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(28, 107)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl54.TabIndex = 5
        Me.LabelControl54.Text = "Departure Date"
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(28, 79)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl53.TabIndex = 4
        Me.LabelControl53.Text = "Arrival Date"
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(28, 51)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl52.TabIndex = 3
        Me.LabelControl52.Text = "Guest Name"
        '
        'lblBookingIDlabel
        '
        Me.lblBookingIDlabel.Location = New System.Drawing.Point(28, 23)
        Me.lblBookingIDlabel.Name = "lblBookingIDlabel"
        Me.lblBookingIDlabel.Size = New System.Drawing.Size(51, 13)
        Me.lblBookingIDlabel.TabIndex = 2
        Me.lblBookingIDlabel.Text = "Booking ID"
        '
        'frmTotalBookingSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1842, 751)
        Me.Controls.Add(Me.popupGuestBookingConfirmation)
        Me.Controls.Add(Me.popupQuoteGuestLink)
        Me.Controls.Add(Me.popupCleanFeeSplit)
        Me.Controls.Add(Me.popupChangeTaxable)
        Me.Controls.Add(Me.popupCalculateBasePriceFromTotal)
        Me.Controls.Add(Me.popupAddGuestPayment)
        Me.Controls.Add(Me.popupCardLink)
        Me.Controls.Add(Me.popupSendToOwnerAccount)
        Me.Controls.Add(Me.tabRates)
        Me.Controls.Add(Me.popupEmailQuote)
        Me.Controls.Add(Me.popupEditExtra)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTotalBookingSummary"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rates and Extras"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.popupChangeTaxable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupChangeTaxable.ResumeLayout(False)
        Me.popupChangeTaxable.PerformLayout()
        CType(Me.pnlApplyTax3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlApplyTax3.ResumeLayout(False)
        CType(Me.txtTax3Percent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3OnRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlApplyTax2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlApplyTax2.ResumeLayout(False)
        CType(Me.txtTax2Percent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlApplyTax1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlApplyTax1.ResumeLayout(False)
        CType(Me.txtTax1Percent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radUseCalculatedMCCommission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseRentalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseCleaningFeeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseBookingFeeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasePoolHeatAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlExtras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewExtras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBookingRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBookingRates.ResumeLayout(False)
        Me.grpBookingRates.PerformLayout()
        CType(Me.ckPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.popupCalculateBasePriceFromTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupCalculateBasePriceFromTotal.ResumeLayout(False)
        Me.popupCalculateBasePriceFromTotal.PerformLayout()
        CType(Me.txtCalcBaseRateFromGrandTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupCardLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupCardLink.ResumeLayout(False)
        Me.popupCardLink.PerformLayout()
        CType(Me.txtCCAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radCCPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUpdateExtras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUpdateExtras.ResumeLayout(False)
        CType(Me.popupEditExtra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEditExtra.ResumeLayout(False)
        Me.popupEditExtra.PerformLayout()
        CType(Me.pnlExtrasMCSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExtrasMCSplit.ResumeLayout(False)
        Me.pnlExtrasMCSplit.PerformLayout()
        CType(Me.txtEditExtraPercentToMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditExtraQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditExtraPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuBookedItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpQuote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpQuote.ResumeLayout(False)
        CType(Me.popupQuoteGuestLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupQuoteGuestLink.ResumeLayout(False)
        Me.popupQuoteGuestLink.PerformLayout()
        CType(Me.txtDownPaymentAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hlGuestLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupEmailQuote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEmailQuote.ResumeLayout(False)
        Me.popupEmailQuote.PerformLayout()
        CType(Me.gleQuoteTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCopyQuoteToSelf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddressQuote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRates.ResumeLayout(False)
        Me.tbRatesAndExtras.ResumeLayout(False)
        CType(Me.grpOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOther.ResumeLayout(False)
        CType(Me.popupSendToOwnerAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupSendToOwnerAccount.ResumeLayout(False)
        Me.popupSendToOwnerAccount.PerformLayout()
        CType(Me.memoExistingEscrowPayments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEscrowDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEscrowStatementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEscrowStatementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmountToEscrow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAgentRateDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAgentRateDetails.ResumeLayout(False)
        Me.grpAgentRateDetails.PerformLayout()
        CType(Me.txtNetRentalRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMCOwnerAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMCOwnerAmount.ResumeLayout(False)
        Me.grpMCOwnerAmount.PerformLayout()
        CType(Me.popupCleanFeeSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupCleanFeeSplit.ResumeLayout(False)
        Me.popupCleanFeeSplit.PerformLayout()
        CType(Me.txtPercentOfCleanToMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOverrideCommission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCCommissionPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbGuestPayments.ResumeLayout(False)
        CType(Me.grpBalanceDue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBalanceDue.ResumeLayout(False)
        Me.grpBalanceDue.PerformLayout()
        CType(Me.pnlBalanceReminder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBalanceReminder.ResumeLayout(False)
        Me.pnlBalanceReminder.PerformLayout()
        CType(Me.radSendAutoBalanceDueReminder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAutoReminderSentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBalanceDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBalanceDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.popupGuestBookingConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupGuestBookingConfirmation.ResumeLayout(False)
        Me.popupGuestBookingConfirmation.PerformLayout()
        CType(Me.gleTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCopyToSelf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGuestConfEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupAddGuestPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddGuestPayment.ResumeLayout(False)
        Me.popupAddGuestPayment.PerformLayout()
        CType(Me.radGuestPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency1Amount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtePaymentReceived.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtePaymentReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaymentDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSGuestPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGuestPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePaymentMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbArrivalInformation.ResumeLayout(False)
        CType(Me.Map1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArrivalInformation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.tbGeneral.ResumeLayout(False)
        Me.tbGeneral.PerformLayout()
        CType(Me.pnlAOACategory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAOACategory.ResumeLayout(False)
        Me.pnlAOACategory.PerformLayout()
        CType(Me.gleAOACategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTentitiveBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTentitiveBooking.ResumeLayout(False)
        Me.grpTentitiveBooking.PerformLayout()
        CType(Me.dteTentitiveExpireDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTentitiveExpireDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBalanceDue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
