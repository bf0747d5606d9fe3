Partial Public Class frmTotalBookingSummary
  Inherits DevExpress.XtraEditors.XtraForm

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart2()
    Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    '
    'ckChargeTax2OnPoolHeat
    '
    Me.ckChargeTax2OnPoolHeat.Location = New System.Drawing.Point(3, 114)
    Me.ckChargeTax2OnPoolHeat.Name = "ckChargeTax2OnPoolHeat"
    Me.ckChargeTax2OnPoolHeat.Properties.Caption = ""
    Me.ckChargeTax2OnPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ckChargeTax2OnPoolHeat.Size = New System.Drawing.Size(107, 19)
    Me.ckChargeTax2OnPoolHeat.TabIndex = 37
    '
    'pnlApplyTax1
    '
    Me.pnlApplyTax1.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.pnlApplyTax1.Appearance.Options.UseBackColor = True
    Me.pnlApplyTax1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnlApplyTax1.Controls.Add(Me.txtTax1Percent)
    Me.pnlApplyTax1.Controls.Add(Me.lblTaxable1)
    Me.pnlApplyTax1.Controls.Add(Me.ckChargeTax1OnBookingFee)
    Me.pnlApplyTax1.Controls.Add(Me.ckChargeTax1OnPoolHeat)
    Me.pnlApplyTax1.Controls.Add(Me.ckChargeTax1OnRental)
    Me.pnlApplyTax1.Controls.Add(Me.ckChargeTax1OnCleanFee)
    Me.pnlApplyTax1.Location = New System.Drawing.Point(90, 14)
    Me.pnlApplyTax1.Name = "pnlApplyTax1"
    Me.pnlApplyTax1.Size = New System.Drawing.Size(109, 170)
    Me.pnlApplyTax1.TabIndex = 39
    '
    'txtTax1Percent
    '
    Me.txtTax1Percent.Location = New System.Drawing.Point(34, 142)
    Me.txtTax1Percent.MenuManager = Me.BarManager1
    Me.txtTax1Percent.Name = "txtTax1Percent"
    Me.txtTax1Percent.Properties.Appearance.Options.UseTextOptions = True
    Me.txtTax1Percent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.txtTax1Percent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtTax1Percent.Properties.Mask.ShowPlaceHolders = False
    Me.txtTax1Percent.Size = New System.Drawing.Size(41, 20)
    Me.txtTax1Percent.TabIndex = 37
    '
    'lblTaxable1
    '
    Me.lblTaxable1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblTaxable1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.lblTaxable1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.lblTaxable1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.lblTaxable1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblTaxable1.Location = New System.Drawing.Point(1, 3)
    Me.lblTaxable1.Name = "lblTaxable1"
    Me.lblTaxable1.Size = New System.Drawing.Size(105, 27)
    Me.lblTaxable1.TabIndex = 25
    Me.lblTaxable1.Text = "Charge Tax 1?"
    '
    'ckChargeTax1OnBookingFee
    '
    Me.ckChargeTax1OnBookingFee.Location = New System.Drawing.Point(1, 88)
    Me.ckChargeTax1OnBookingFee.Name = "ckChargeTax1OnBookingFee"
    Me.ckChargeTax1OnBookingFee.Properties.Caption = ""
    Me.ckChargeTax1OnBookingFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ckChargeTax1OnBookingFee.Size = New System.Drawing.Size(105, 19)
    Me.ckChargeTax1OnBookingFee.TabIndex = 33
    '
    'ckChargeTax1OnPoolHeat
    '
    Me.ckChargeTax1OnPoolHeat.Location = New System.Drawing.Point(1, 114)
    Me.ckChargeTax1OnPoolHeat.Name = "ckChargeTax1OnPoolHeat"
    Me.ckChargeTax1OnPoolHeat.Properties.Caption = ""
    Me.ckChargeTax1OnPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ckChargeTax1OnPoolHeat.Size = New System.Drawing.Size(105, 19)
    Me.ckChargeTax1OnPoolHeat.TabIndex = 36
    '
    'ckChargeTax1OnRental
    '
    Me.ckChargeTax1OnRental.Location = New System.Drawing.Point(1, 36)
    Me.ckChargeTax1OnRental.Name = "ckChargeTax1OnRental"
    Me.ckChargeTax1OnRental.Properties.Caption = ""
    Me.ckChargeTax1OnRental.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ckChargeTax1OnRental.Size = New System.Drawing.Size(105, 19)
    Me.ckChargeTax1OnRental.TabIndex = 24
    '
    'ckChargeTax1OnCleanFee
    '
    Me.ckChargeTax1OnCleanFee.Location = New System.Drawing.Point(1, 62)
    Me.ckChargeTax1OnCleanFee.Name = "ckChargeTax1OnCleanFee"
    Me.ckChargeTax1OnCleanFee.Properties.Caption = ""
    Me.ckChargeTax1OnCleanFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ckChargeTax1OnCleanFee.Size = New System.Drawing.Size(105, 19)
    Me.ckChargeTax1OnCleanFee.TabIndex = 30
    '
    'LabelControl39
    '
    Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LabelControl39.Location = New System.Drawing.Point(12, 128)
    Me.LabelControl39.Name = "LabelControl39"
    Me.LabelControl39.Size = New System.Drawing.Size(71, 13)
    Me.LabelControl39.TabIndex = 23
    Me.LabelControl39.Text = "Pool Heating"
    '
    'LabelControl40
    '
    Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LabelControl40.Location = New System.Drawing.Point(12, 102)
    Me.LabelControl40.Name = "LabelControl40"
    Me.LabelControl40.Size = New System.Drawing.Size(68, 13)
    Me.LabelControl40.TabIndex = 22
    Me.LabelControl40.Text = "Booking Fee"
    '
    'LabelControl41
    '
    Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LabelControl41.Location = New System.Drawing.Point(12, 76)
    Me.LabelControl41.Name = "LabelControl41"
    Me.LabelControl41.Size = New System.Drawing.Size(54, 13)
    Me.LabelControl41.TabIndex = 21
    Me.LabelControl41.Text = "Clean Fee"
    '
    'LabelControl42
    '
    Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LabelControl42.Location = New System.Drawing.Point(12, 50)
    Me.LabelControl42.Name = "LabelControl42"
    Me.LabelControl42.Size = New System.Drawing.Size(37, 13)
    Me.LabelControl42.TabIndex = 20
    Me.LabelControl42.Text = "Rental"
    '
    'lblTax3
    '
    Me.lblTax3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.lblTax3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblTax3.Location = New System.Drawing.Point(6, 65)
    Me.lblTax3.Name = "lblTax3"
    Me.lblTax3.Size = New System.Drawing.Size(104, 20)
    Me.lblTax3.TabIndex = 10
    Me.lblTax3.Text = "Tax3:"
    '
    'lblTax2
    '
    Me.lblTax2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.lblTax2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblTax2.Location = New System.Drawing.Point(6, 46)
    Me.lblTax2.Name = "lblTax2"
    Me.lblTax2.Size = New System.Drawing.Size(104, 15)
    Me.lblTax2.TabIndex = 9
    Me.lblTax2.Text = "Tax2:"
    '
    'radUseCalculatedMCCommission
    '
    Me.radUseCalculatedMCCommission.EditValue = True
    Me.radUseCalculatedMCCommission.Location = New System.Drawing.Point(8, 51)
    Me.radUseCalculatedMCCommission.MenuManager = Me.BarManager1
    Me.radUseCalculatedMCCommission.Name = "radUseCalculatedMCCommission"
    Me.radUseCalculatedMCCommission.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Fixed Amount"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Percentage (%)")})
    Me.radUseCalculatedMCCommission.Size = New System.Drawing.Size(118, 64)
    Me.radUseCalculatedMCCommission.TabIndex = 89
    '
    'LabelControl1
    '
    Me.LabelControl1.Location = New System.Drawing.Point(9, 67)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(31, 13)
    Me.LabelControl1.TabIndex = 3
    Me.LabelControl1.Text = "Rental"
    '
    'LabelControl2
    '
    Me.LabelControl2.Location = New System.Drawing.Point(9, 88)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(48, 13)
    Me.LabelControl2.TabIndex = 4
    Me.LabelControl2.Text = "Clean Fee"
    '
    'lblBookingFee
    '
    Me.lblBookingFee.Location = New System.Drawing.Point(9, 109)
    Me.lblBookingFee.Name = "lblBookingFee"
    Me.lblBookingFee.Size = New System.Drawing.Size(58, 13)
    Me.lblBookingFee.TabIndex = 5
    Me.lblBookingFee.Text = "Booking Fee"
    '
    'LabelControl5
    '
    Me.LabelControl5.AllowHtmlString = True
    Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.LabelControl5.Location = New System.Drawing.Point(109, 27)
    Me.LabelControl5.Name = "LabelControl5"
    Me.LabelControl5.Size = New System.Drawing.Size(72, 28)
    Me.LabelControl5.TabIndex = 7
    Me.LabelControl5.Text = "Amount<br>(ex tax)"
    '
    'lblTax1Amount
    '
    Me.lblTax1Amount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblTax1Amount.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.lblTax1Amount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.lblTax1Amount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblTax1Amount.Location = New System.Drawing.Point(187, 28)
    Me.lblTax1Amount.Name = "lblTax1Amount"
    Me.lblTax1Amount.Size = New System.Drawing.Size(65, 28)
    Me.lblTax1Amount.TabIndex = 8
    Me.lblTax1Amount.Text = "Tax 1"
    '
    'lblTax2Amount
    '
    Me.lblTax2Amount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblTax2Amount.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.lblTax2Amount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.lblTax2Amount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblTax2Amount.Location = New System.Drawing.Point(258, 28)
    Me.lblTax2Amount.Name = "lblTax2Amount"
    Me.lblTax2Amount.Size = New System.Drawing.Size(92, 28)
    Me.lblTax2Amount.TabIndex = 9
    Me.lblTax2Amount.Text = "Tax 2"
    '
    'lblTax3Amount
    '
    Me.lblTax3Amount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblTax3Amount.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.lblTax3Amount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.lblTax3Amount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblTax3Amount.Location = New System.Drawing.Point(356, 28)
    Me.lblTax3Amount.Name = "lblTax3Amount"
    Me.lblTax3Amount.Size = New System.Drawing.Size(94, 28)
    Me.lblTax3Amount.TabIndex = 10
    Me.lblTax3Amount.Text = "Tax 3"
    '
    'LabelControl9
    '
    Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.LabelControl9.Location = New System.Drawing.Point(491, 28)
    Me.LabelControl9.Name = "LabelControl9"
    Me.LabelControl9.Size = New System.Drawing.Size(45, 27)
    Me.LabelControl9.TabIndex = 11
    Me.LabelControl9.Text = "Total Tax"
    '
    'LabelControl10
    '
    Me.LabelControl10.AllowHtmlString = True
    Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.LabelControl10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.LabelControl10.Location = New System.Drawing.Point(550, 28)
    Me.LabelControl10.Name = "LabelControl10"
    Me.LabelControl10.Size = New System.Drawing.Size(59, 28)
    Me.LabelControl10.TabIndex = 12
    Me.LabelControl10.Text = "Total<br>Inc Tax"
    '
    'txtBaseRentalAmount
    '
    Me.txtBaseRentalAmount.Location = New System.Drawing.Point(110, 64)
    Me.txtBaseRentalAmount.Name = "txtBaseRentalAmount"
    Me.txtBaseRentalAmount.Properties.Appearance.Options.UseTextOptions = True
    Me.txtBaseRentalAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.txtBaseRentalAmount.Properties.DisplayFormat.FormatString = "0.00"
    Me.txtBaseRentalAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.txtBaseRentalAmount.Properties.Mask.EditMask = "n2"
    Me.txtBaseRentalAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtBaseRentalAmount.Size = New System.Drawing.Size(86, 20)
    ToolTipTitleItem1.Text = "Base Rental Rate"
    ToolTipItem1.LeftIndent = 6
    ToolTipItem1.Text = "This is the rental rate excluding tax"
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem1)
    Me.txtBaseRentalAmount.SuperTip = SuperToolTip1
    Me.txtBaseRentalAmount.TabIndex = 0
    '
    'txtBaseCleaningFeeAmount
    '
    Me.txtBaseCleaningFeeAmount.Location = New System.Drawing.Point(110, 85)
    Me.txtBaseCleaningFeeAmount.Name = "txtBaseCleaningFeeAmount"
    Me.txtBaseCleaningFeeAmount.Properties.Appearance.Options.UseTextOptions = True
    Me.txtBaseCleaningFeeAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.txtBaseCleaningFeeAmount.Properties.DisplayFormat.FormatString = "0.00"
    Me.txtBaseCleaningFeeAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.txtBaseCleaningFeeAmount.Properties.Mask.EditMask = "n2"
    Me.txtBaseCleaningFeeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtBaseCleaningFeeAmount.Size = New System.Drawing.Size(86, 20)
    ToolTipTitleItem2.Text = "Clean Fee"
    ToolTipItem2.LeftIndent = 6
    ToolTipItem2.Text = "This is the cleaning fee as charged to the guest e.g. where configured in the quo" & _
  "te settings. This payment typically goes to the owner, not to the management com" & _
  "pany."
    SuperToolTip2.Items.Add(ToolTipTitleItem2)
    SuperToolTip2.Items.Add(ToolTipItem2)
    Me.txtBaseCleaningFeeAmount.SuperTip = SuperToolTip2
    Me.txtBaseCleaningFeeAmount.TabIndex = 1
    '
    'txtBaseBookingFeeAmount
    '
    Me.txtBaseBookingFeeAmount.Location = New System.Drawing.Point(110, 106)
    Me.txtBaseBookingFeeAmount.Name = "txtBaseBookingFeeAmount"
    Me.txtBaseBookingFeeAmount.Properties.Appearance.Options.UseTextOptions = True
    Me.txtBaseBookingFeeAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.txtBaseBookingFeeAmount.Properties.DisplayFormat.FormatString = "0.00"
    Me.txtBaseBookingFeeAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.txtBaseBookingFeeAmount.Properties.Mask.EditMask = "n2"
    Me.txtBaseBookingFeeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtBaseBookingFeeAmount.Size = New System.Drawing.Size(86, 20)
    ToolTipTitleItem3.Text = "Booking Fee"
    ToolTipItem3.LeftIndent = 6
    ToolTipItem3.Text = "This is the booking fee and typically goes to the management company."
    SuperToolTip3.Items.Add(ToolTipTitleItem3)
    SuperToolTip3.Items.Add(ToolTipItem3)
    Me.txtBaseBookingFeeAmount.SuperTip = SuperToolTip3
    Me.txtBaseBookingFeeAmount.TabIndex = 2
    '
    'txtBasePoolHeatAmount
    '
    Me.txtBasePoolHeatAmount.Enabled = False
    Me.txtBasePoolHeatAmount.Location = New System.Drawing.Point(144, 127)
    Me.txtBasePoolHeatAmount.Name = "txtBasePoolHeatAmount"
    Me.txtBasePoolHeatAmount.Properties.Appearance.Options.UseTextOptions = True
    Me.txtBasePoolHeatAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.txtBasePoolHeatAmount.Properties.DisplayFormat.FormatString = "0.00"
    Me.txtBasePoolHeatAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.txtBasePoolHeatAmount.Properties.Mask.EditMask = "n2"
    Me.txtBasePoolHeatAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtBasePoolHeatAmount.Size = New System.Drawing.Size(52, 20)
    ToolTipTitleItem4.Text = "Pool Heat"
    ToolTipItem4.LeftIndent = 6
    ToolTipItem4.Text = "This is the pool heating amount charged to the guest, and typically goes to the o" & _
  "wner."
    SuperToolTip4.Items.Add(ToolTipTitleItem4)
    SuperToolTip4.Items.Add(ToolTipItem4)
    Me.txtBasePoolHeatAmount.SuperTip = SuperToolTip4
    Me.txtBasePoolHeatAmount.TabIndex = 5
    '
    'lblRentalTax1
    '
    Me.lblRentalTax1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblRentalTax1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblRentalTax1.Location = New System.Drawing.Point(215, 67)
    Me.lblRentalTax1.Name = "lblRentalTax1"
    Me.lblRentalTax1.Size = New System.Drawing.Size(37, 13)
    Me.lblRentalTax1.TabIndex = 17
    Me.lblRentalTax1.Text = "0.00"
    '
    'lblRentalTax2
    '
    Me.lblRentalTax2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblRentalTax2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblRentalTax2.Location = New System.Drawing.Point(290, 67)
    Me.lblRentalTax2.Name = "lblRentalTax2"
    Me.lblRentalTax2.Size = New System.Drawing.Size(60, 13)
    Me.lblRentalTax2.TabIndex = 18
    Me.lblRentalTax2.Text = "0.00"
    '
    'lblRentalTax3
    '
    Me.lblRentalTax3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblRentalTax3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblRentalTax3.Location = New System.Drawing.Point(390, 67)
    Me.lblRentalTax3.Name = "lblRentalTax3"
    Me.lblRentalTax3.Size = New System.Drawing.Size(60, 13)
    Me.lblRentalTax3.TabIndex = 19
    Me.lblRentalTax3.Text = "0.00"
    '
    'lblRentalTotalTax
    '
    Me.lblRentalTotalTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblRentalTotalTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblRentalTotalTax.Location = New System.Drawing.Point(476, 67)
    Me.lblRentalTotalTax.Name = "lblRentalTotalTax"
    Me.lblRentalTotalTax.Size = New System.Drawing.Size(60, 13)
    Me.lblRentalTotalTax.TabIndex = 20
    Me.lblRentalTotalTax.Text = "0.00"
    '
    'lblRentalIncludingTax
    '
    Me.lblRentalIncludingTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblRentalIncludingTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblRentalIncludingTax.Location = New System.Drawing.Point(549, 67)
    Me.lblRentalIncludingTax.Name = "lblRentalIncludingTax"
    Me.lblRentalIncludingTax.Size = New System.Drawing.Size(60, 13)
    Me.lblRentalIncludingTax.TabIndex = 21
    Me.lblRentalIncludingTax.Text = "0.00"
    '
    'lblCleaningIncludingTax
    '
    Me.lblCleaningIncludingTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblCleaningIncludingTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblCleaningIncludingTax.Location = New System.Drawing.Point(549, 88)
    Me.lblCleaningIncludingTax.Name = "lblCleaningIncludingTax"
    Me.lblCleaningIncludingTax.Size = New System.Drawing.Size(60, 13)
    Me.lblCleaningIncludingTax.TabIndex = 26
    Me.lblCleaningIncludingTax.Text = "0.00"
    '
    'lblCleaningTotalTax
    '
    Me.lblCleaningTotalTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblCleaningTotalTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblCleaningTotalTax.Location = New System.Drawing.Point(476, 88)
    Me.lblCleaningTotalTax.Name = "lblCleaningTotalTax"
    Me.lblCleaningTotalTax.Size = New System.Drawing.Size(60, 13)
    Me.lblCleaningTotalTax.TabIndex = 25
    Me.lblCleaningTotalTax.Text = "0.00"
    '
    'lblCleaningTax3
    '
    Me.lblCleaningTax3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblCleaningTax3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblCleaningTax3.Location = New System.Drawing.Point(390, 88)
    Me.lblCleaningTax3.Name = "lblCleaningTax3"
    Me.lblCleaningTax3.Size = New System.Drawing.Size(60, 13)
    Me.lblCleaningTax3.TabIndex = 24
    Me.lblCleaningTax3.Text = "0.00"
    '
    'lblCleaningTax2
    '
    Me.lblCleaningTax2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblCleaningTax2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblCleaningTax2.Location = New System.Drawing.Point(290, 88)
    Me.lblCleaningTax2.Name = "lblCleaningTax2"
    Me.lblCleaningTax2.Size = New System.Drawing.Size(60, 13)
    Me.lblCleaningTax2.TabIndex = 23
    Me.lblCleaningTax2.Text = "0.00"
    '
    'lblCleaningTax1
    '
    Me.lblCleaningTax1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblCleaningTax1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblCleaningTax1.Location = New System.Drawing.Point(215, 88)
    Me.lblCleaningTax1.Name = "lblCleaningTax1"
    Me.lblCleaningTax1.Size = New System.Drawing.Size(37, 13)
    Me.lblCleaningTax1.TabIndex = 22
    Me.lblCleaningTax1.Text = "0.00"
    '
    'lblBookingFeeIncludingTax
    '
    Me.lblBookingFeeIncludingTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblBookingFeeIncludingTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblBookingFeeIncludingTax.Location = New System.Drawing.Point(549, 109)
    Me.lblBookingFeeIncludingTax.Name = "lblBookingFeeIncludingTax"
    Me.lblBookingFeeIncludingTax.Size = New System.Drawing.Size(60, 13)
    Me.lblBookingFeeIncludingTax.TabIndex = 31
    Me.lblBookingFeeIncludingTax.Text = "0.00"
    '
    'lblBookingFeeTotalTax
    '
    Me.lblBookingFeeTotalTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblBookingFeeTotalTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblBookingFeeTotalTax.Location = New System.Drawing.Point(476, 109)
    Me.lblBookingFeeTotalTax.Name = "lblBookingFeeTotalTax"
    Me.lblBookingFeeTotalTax.Size = New System.Drawing.Size(60, 13)
    Me.lblBookingFeeTotalTax.TabIndex = 30
    Me.lblBookingFeeTotalTax.Text = "0.00"
    '
    'lblBookingFeeTax3
    '
    Me.lblBookingFeeTax3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblBookingFeeTax3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblBookingFeeTax3.Location = New System.Drawing.Point(390, 109)
    Me.lblBookingFeeTax3.Name = "lblBookingFeeTax3"
    Me.lblBookingFeeTax3.Size = New System.Drawing.Size(60, 13)
    Me.lblBookingFeeTax3.TabIndex = 29
    Me.lblBookingFeeTax3.Text = "0.00"
    '
    'lblBookingFeeTax2
    '
    Me.lblBookingFeeTax2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblBookingFeeTax2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblBookingFeeTax2.Location = New System.Drawing.Point(290, 109)
    Me.lblBookingFeeTax2.Name = "lblBookingFeeTax2"
    Me.lblBookingFeeTax2.Size = New System.Drawing.Size(60, 13)
    Me.lblBookingFeeTax2.TabIndex = 28
    Me.lblBookingFeeTax2.Text = "0.00"
    '
    'lblBookingFeeTax1
    '
    Me.lblBookingFeeTax1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblBookingFeeTax1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblBookingFeeTax1.Location = New System.Drawing.Point(215, 109)
    Me.lblBookingFeeTax1.Name = "lblBookingFeeTax1"
    Me.lblBookingFeeTax1.Size = New System.Drawing.Size(37, 13)
    Me.lblBookingFeeTax1.TabIndex = 27
    Me.lblBookingFeeTax1.Text = "0.00"
    '
    'lblPoolHeatIncludingTax
    '
    Me.lblPoolHeatIncludingTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblPoolHeatIncludingTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblPoolHeatIncludingTax.Location = New System.Drawing.Point(549, 130)
    Me.lblPoolHeatIncludingTax.Name = "lblPoolHeatIncludingTax"
    Me.lblPoolHeatIncludingTax.Size = New System.Drawing.Size(60, 13)
    Me.lblPoolHeatIncludingTax.TabIndex = 36
    Me.lblPoolHeatIncludingTax.Text = "0.00"
    '
    'lblPoolHeatTotalTax
    '
    Me.lblPoolHeatTotalTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblPoolHeatTotalTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblPoolHeatTotalTax.Location = New System.Drawing.Point(476, 130)
    Me.lblPoolHeatTotalTax.Name = "lblPoolHeatTotalTax"
    Me.lblPoolHeatTotalTax.Size = New System.Drawing.Size(60, 13)
    Me.lblPoolHeatTotalTax.TabIndex = 35
    Me.lblPoolHeatTotalTax.Text = "0.00"
    '
    'lblPoolHeatTax3
    '
    Me.lblPoolHeatTax3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblPoolHeatTax3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblPoolHeatTax3.Location = New System.Drawing.Point(390, 130)
    Me.lblPoolHeatTax3.Name = "lblPoolHeatTax3"
    Me.lblPoolHeatTax3.Size = New System.Drawing.Size(60, 13)
    Me.lblPoolHeatTax3.TabIndex = 34
    Me.lblPoolHeatTax3.Text = "0.00"
    '
    'lblPoolHeatTax2
    '
    Me.lblPoolHeatTax2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblPoolHeatTax2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblPoolHeatTax2.Location = New System.Drawing.Point(290, 130)
    Me.lblPoolHeatTax2.Name = "lblPoolHeatTax2"
    Me.lblPoolHeatTax2.Size = New System.Drawing.Size(60, 13)
    Me.lblPoolHeatTax2.TabIndex = 33
    Me.lblPoolHeatTax2.Text = "0.00"
    '
    'lblPoolHeatTax1
    '
    Me.lblPoolHeatTax1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblPoolHeatTax1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblPoolHeatTax1.Location = New System.Drawing.Point(215, 130)
    Me.lblPoolHeatTax1.Name = "lblPoolHeatTax1"
    Me.lblPoolHeatTax1.Size = New System.Drawing.Size(37, 13)
    Me.lblPoolHeatTax1.TabIndex = 32
    Me.lblPoolHeatTax1.Text = "0.00"
    '
    'LineShape1
    '
    Me.LineShape1.Name = "LineShape1"
    Me.LineShape1.X1 = 4
    Me.LineShape1.X2 = 611
    Me.LineShape1.Y1 = 37
    Me.LineShape1.Y2 = 37
    '
    'GridControlExtras
    '
    Me.GridControlExtras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GridControlExtras.Location = New System.Drawing.Point(2, 24)
    Me.GridControlExtras.MainView = Me.GridViewExtras
    Me.GridControlExtras.Name = "GridControlExtras"
    Me.GridControlExtras.Size = New System.Drawing.Size(617, 107)
    Me.GridControlExtras.TabIndex = 0
    Me.GridControlExtras.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewExtras})
    '
    'GridViewExtras
    '
    Me.GridViewExtras.Appearance.HeaderPanel.Options.UseTextOptions = True
    Me.GridViewExtras.Appearance.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.GridViewExtras.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.GridViewExtras.ColumnPanelRowHeight = 35
    Me.GridViewExtras.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemDescription, Me.colItemPrice, Me.colQty, Me.colTotalPrice, Me.colTax1, Me.colTax2, Me.colTax3, Me.colTotalTax, Me.colTotalIncTax})
    Me.GridViewExtras.GridControl = Me.GridControlExtras
    Me.GridViewExtras.Name = "GridViewExtras"
    Me.GridViewExtras.OptionsBehavior.Editable = False
    Me.GridViewExtras.OptionsView.EnableAppearanceEvenRow = True
    Me.GridViewExtras.OptionsView.EnableAppearanceOddRow = True
    Me.GridViewExtras.OptionsView.ShowGroupPanel = False
    Me.GridViewExtras.OptionsView.ShowIndicator = False
    Me.GridViewExtras.ViewCaption = "Extras"
    '
    'colItemDescription
    '
    Me.colItemDescription.AppearanceHeader.Options.UseTextOptions = True
    Me.colItemDescription.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colItemDescription.Caption = "Item"
    Me.colItemDescription.FieldName = "ItemDescription"
    Me.colItemDescription.Name = "colItemDescription"
    Me.colItemDescription.OptionsColumn.AllowFocus = False
    Me.colItemDescription.OptionsFilter.AllowFilter = False
    Me.colItemDescription.Visible = True
    Me.colItemDescription.VisibleIndex = 0
    Me.colItemDescription.Width = 187
    '
    'colItemPrice
    '
    Me.colItemPrice.AppearanceCell.Options.UseTextOptions = True
    Me.colItemPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colItemPrice.AppearanceHeader.Options.UseTextOptions = True
    Me.colItemPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colItemPrice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colItemPrice.Caption = "Item Price"
    Me.colItemPrice.DisplayFormat.FormatString = "0.00"
    Me.colItemPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colItemPrice.FieldName = "ItemPrice"
    Me.colItemPrice.Name = "colItemPrice"
    Me.colItemPrice.OptionsColumn.AllowFocus = False
    Me.colItemPrice.OptionsColumn.FixedWidth = True
    Me.colItemPrice.OptionsFilter.AllowFilter = False
    Me.colItemPrice.Visible = True
    Me.colItemPrice.VisibleIndex = 1
    Me.colItemPrice.Width = 50
    '
    'colQty
    '
    Me.colQty.AppearanceCell.Options.UseTextOptions = True
    Me.colQty.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.colQty.AppearanceHeader.Options.UseTextOptions = True
    Me.colQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.colQty.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colQty.Caption = "Qty"
    Me.colQty.DisplayFormat.FormatString = "0"
    Me.colQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colQty.FieldName = "Qty"
    Me.colQty.Name = "colQty"
    Me.colQty.OptionsColumn.AllowFocus = False
    Me.colQty.OptionsColumn.FixedWidth = True
    Me.colQty.OptionsFilter.AllowFilter = False
    Me.colQty.Visible = True
    Me.colQty.VisibleIndex = 2
    Me.colQty.Width = 35
    '
    'colTotalPrice
    '
    Me.colTotalPrice.AppearanceCell.Options.UseTextOptions = True
    Me.colTotalPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTotalPrice.AppearanceHeader.Options.UseTextOptions = True
    Me.colTotalPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTotalPrice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colTotalPrice.Caption = "Price"
    Me.colTotalPrice.DisplayFormat.FormatString = "0.00"
    Me.colTotalPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colTotalPrice.FieldName = "TotalPrice"
    Me.colTotalPrice.Name = "colTotalPrice"
    Me.colTotalPrice.OptionsColumn.AllowFocus = False
    Me.colTotalPrice.OptionsColumn.FixedWidth = True
    Me.colTotalPrice.OptionsFilter.AllowFilter = False
    Me.colTotalPrice.Visible = True
    Me.colTotalPrice.VisibleIndex = 3
    Me.colTotalPrice.Width = 50
    '
    'colTax1
    '
    Me.colTax1.AppearanceCell.Options.UseTextOptions = True
    Me.colTax1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTax1.AppearanceHeader.Options.UseTextOptions = True
    Me.colTax1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTax1.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colTax1.Caption = "Tax1"
    Me.colTax1.DisplayFormat.FormatString = "0.00"
    Me.colTax1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colTax1.FieldName = "Tax1"
    Me.colTax1.Name = "colTax1"
    Me.colTax1.OptionsColumn.AllowFocus = False
    Me.colTax1.OptionsColumn.FixedWidth = True
    Me.colTax1.OptionsFilter.AllowFilter = False
    Me.colTax1.Visible = True
    Me.colTax1.VisibleIndex = 4
    Me.colTax1.Width = 50
    '
    'colTax2
    '
    Me.colTax2.AppearanceCell.Options.UseTextOptions = True
    Me.colTax2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTax2.AppearanceHeader.Options.UseTextOptions = True
    Me.colTax2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTax2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colTax2.Caption = "Tax2"
    Me.colTax2.DisplayFormat.FormatString = "0.00"
    Me.colTax2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colTax2.FieldName = "Tax2"
    Me.colTax2.Name = "colTax2"
    Me.colTax2.OptionsColumn.AllowFocus = False
    Me.colTax2.OptionsColumn.FixedWidth = True
    Me.colTax2.OptionsFilter.AllowFilter = False
    Me.colTax2.Visible = True
    Me.colTax2.VisibleIndex = 5
    Me.colTax2.Width = 50
    '
    'colTax3
    '
    Me.colTax3.AppearanceCell.Options.UseTextOptions = True
    Me.colTax3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTax3.AppearanceHeader.Options.UseTextOptions = True
    Me.colTax3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTax3.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colTax3.Caption = "Tax3"
    Me.colTax3.DisplayFormat.FormatString = "0.00"
    Me.colTax3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colTax3.FieldName = "Tax3"
    Me.colTax3.Name = "colTax3"
    Me.colTax3.OptionsColumn.AllowFocus = False
    Me.colTax3.OptionsColumn.FixedWidth = True
    Me.colTax3.OptionsFilter.AllowFilter = False
    Me.colTax3.Visible = True
    Me.colTax3.VisibleIndex = 6
    Me.colTax3.Width = 50
    '
    'colTotalTax
    '
    Me.colTotalTax.AppearanceCell.Options.UseTextOptions = True
    Me.colTotalTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTotalTax.AppearanceHeader.Options.UseTextOptions = True
    Me.colTotalTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTotalTax.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colTotalTax.Caption = "Total Tax"
    Me.colTotalTax.DisplayFormat.FormatString = "0.00"
    Me.colTotalTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colTotalTax.FieldName = "TotalTax"
    Me.colTotalTax.Name = "colTotalTax"
    Me.colTotalTax.OptionsColumn.AllowFocus = False
    Me.colTotalTax.OptionsColumn.FixedWidth = True
    Me.colTotalTax.OptionsFilter.AllowFilter = False
    Me.colTotalTax.Visible = True
    Me.colTotalTax.VisibleIndex = 7
    Me.colTotalTax.Width = 60
    '
    'colTotalIncTax
    '
    Me.colTotalIncTax.AppearanceCell.Options.UseTextOptions = True
    Me.colTotalIncTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTotalIncTax.AppearanceHeader.Options.UseTextOptions = True
    Me.colTotalIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colTotalIncTax.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.colTotalIncTax.Caption = "Total"
    Me.colTotalIncTax.DisplayFormat.FormatString = "0.00"
    Me.colTotalIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colTotalIncTax.FieldName = "TotalIncTax"
    Me.colTotalIncTax.Name = "colTotalIncTax"
    Me.colTotalIncTax.OptionsColumn.AllowFocus = False
    Me.colTotalIncTax.OptionsColumn.FixedWidth = True
    Me.colTotalIncTax.OptionsFilter.AllowFilter = False
    Me.colTotalIncTax.Visible = True
    Me.colTotalIncTax.VisibleIndex = 8
    Me.colTotalIncTax.Width = 60
    '
    'grpBookingRates
    '
    Me.grpBookingRates.CaptionImage = My.Resources.Resources.navContactForm16
    Me.grpBookingRates.Controls.Add(Me.btnRecalculateBookingFee)
    Me.grpBookingRates.Controls.Add(Me.btnAddRemovePoolHeat)
    Me.grpBookingRates.Controls.Add(Me.ckPoolHeat)
    Me.grpBookingRates.Controls.Add(Me.LabelControl5)
    Me.grpBookingRates.Controls.Add(Me.LabelControl10)
    Me.grpBookingRates.Controls.Add(Me.lblPoolHeatIncludingTax)
    Me.grpBookingRates.Controls.Add(Me.LabelControl1)
    Me.grpBookingRates.Controls.Add(Me.lblPoolHeatTotalTax)
    Me.grpBookingRates.Controls.Add(Me.LabelControl2)
    Me.grpBookingRates.Controls.Add(Me.lblPoolHeatTax3)
    Me.grpBookingRates.Controls.Add(Me.lblBookingFee)
    Me.grpBookingRates.Controls.Add(Me.lblPoolHeatTax2)
    Me.grpBookingRates.Controls.Add(Me.lblPoolHeatTax1)
    Me.grpBookingRates.Controls.Add(Me.lblTax1Amount)
    Me.grpBookingRates.Controls.Add(Me.lblBookingFeeIncludingTax)
    Me.grpBookingRates.Controls.Add(Me.lblTax2Amount)
    Me.grpBookingRates.Controls.Add(Me.lblBookingFeeTotalTax)
    Me.grpBookingRates.Controls.Add(Me.lblTax3Amount)
    Me.grpBookingRates.Controls.Add(Me.lblBookingFeeTax3)
    Me.grpBookingRates.Controls.Add(Me.LabelControl9)
    Me.grpBookingRates.Controls.Add(Me.lblBookingFeeTax2)
    Me.grpBookingRates.Controls.Add(Me.txtBaseRentalAmount)
    Me.grpBookingRates.Controls.Add(Me.lblBookingFeeTax1)
    Me.grpBookingRates.Controls.Add(Me.txtBaseCleaningFeeAmount)
    Me.grpBookingRates.Controls.Add(Me.lblCleaningIncludingTax)
    Me.grpBookingRates.Controls.Add(Me.txtBaseBookingFeeAmount)
    Me.grpBookingRates.Controls.Add(Me.lblCleaningTotalTax)
  End Sub

End Class
