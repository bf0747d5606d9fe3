Partial Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTotalBookingSummary))
        Me.grpBookingRates.Controls.Add(Me.txtBasePoolHeatAmount)
        Me.grpBookingRates.Controls.Add(Me.lblCleaningTax3)
        Me.grpBookingRates.Controls.Add(Me.lblRentalTax1)
        Me.grpBookingRates.Controls.Add(Me.lblCleaningTax2)
        Me.grpBookingRates.Controls.Add(Me.lblRentalTax2)
        Me.grpBookingRates.Controls.Add(Me.lblCleaningTax1)
        Me.grpBookingRates.Controls.Add(Me.lblRentalTax3)
        Me.grpBookingRates.Controls.Add(Me.lblRentalIncludingTax)
        Me.grpBookingRates.Controls.Add(Me.lblRentalTotalTax)
        Me.grpBookingRates.Controls.Add(Me.ShapeContainer2)
        Me.grpBookingRates.Location = New System.Drawing.Point(12, 131)
        Me.grpBookingRates.Name = "grpBookingRates"
        Me.grpBookingRates.Size = New System.Drawing.Size(621, 156)
        Me.grpBookingRates.TabIndex = 39
        Me.grpBookingRates.Text = "Booking Rates"
        '
        'btnRecalculateBookingFee
        '
        Me.btnRecalculateBookingFee.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnRecalculateBookingFee.Image = My.Resources.Resources.navCalculator
        Me.btnRecalculateBookingFee.Location = New System.Drawing.Point(79, 106)
        Me.btnRecalculateBookingFee.Name = "btnRecalculateBookingFee"
        Me.btnRecalculateBookingFee.Size = New System.Drawing.Size(23, 20)
        ToolTipTitleItem2.Text = "Recalculate Booking Fee"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "If you adjust the rental rate and need to recalculate the booking fee, click here" & _
    "."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnRecalculateBookingFee.SuperTip = SuperToolTip2
        Me.btnRecalculateBookingFee.TabIndex = 38
        '
        'btnAddRemovePoolHeat
        '
        Me.btnAddRemovePoolHeat.Location = New System.Drawing.Point(84, 127)
        Me.btnAddRemovePoolHeat.Name = "btnAddRemovePoolHeat"
        Me.btnAddRemovePoolHeat.Size = New System.Drawing.Size(54, 20)
        Me.btnAddRemovePoolHeat.TabIndex = 4
        Me.btnAddRemovePoolHeat.Text = "Remove"
        '
        'ckPoolHeat
        '
        Me.ckPoolHeat.Location = New System.Drawing.Point(8, 128)
        Me.ckPoolHeat.MenuManager = Me.BarManager1
        Me.ckPoolHeat.Name = "ckPoolHeat"
        Me.ckPoolHeat.Properties.Caption = "Pool Heat"
        Me.ckPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPoolHeat.Properties.ReadOnly = True
        Me.ckPoolHeat.Size = New System.Drawing.Size(72, 19)
        Me.ckPoolHeat.TabIndex = 3
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(2, 24)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(617, 130)
        Me.ShapeContainer2.TabIndex = 37
        Me.ShapeContainer2.TabStop = False
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImage = My.Resources.Resources.navCart16
        Me.GroupControl3.Controls.Add(Me.GridControlExtras)
        Me.GroupControl3.Location = New System.Drawing.Point(12, 293)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(621, 133)
        Me.GroupControl3.TabIndex = 40
        Me.GroupControl3.Text = "Extras"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImage = My.Resources.Resources.navCurrency1Template16
        Me.GroupControl4.Controls.Add(Me.LabelControl12)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalExcludingTax)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalTax1)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalTax2)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalTax3)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalIncludingTax)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalTax)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalTax1Label)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalTax2Label)
        Me.GroupControl4.Controls.Add(Me.lblGrandTotalTax3Label)
        Me.GroupControl4.Controls.Add(Me.LabelControl17)
        Me.GroupControl4.Controls.Add(Me.ShapeContainer1)
        Me.GroupControl4.Location = New System.Drawing.Point(12, 434)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(621, 101)
        Me.GroupControl4.TabIndex = 41
        Me.GroupControl4.Text = "Totals"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(10, 33)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(70, 28)
        Me.LabelControl12.TabIndex = 28
        Me.LabelControl12.Text = "Excluding Tax"
        '
        'lblGrandTotalExcludingTax
        '
        Me.lblGrandTotalExcludingTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalExcludingTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalExcludingTax.Location = New System.Drawing.Point(10, 67)
        Me.lblGrandTotalExcludingTax.Name = "lblGrandTotalExcludingTax"
        Me.lblGrandTotalExcludingTax.Size = New System.Drawing.Size(70, 13)
        Me.lblGrandTotalExcludingTax.TabIndex = 27
        Me.lblGrandTotalExcludingTax.Text = "0.00"
        '
        'lblGrandTotalTax1
        '
        Me.lblGrandTotalTax1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalTax1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalTax1.Location = New System.Drawing.Point(116, 67)
        Me.lblGrandTotalTax1.Name = "lblGrandTotalTax1"
        Me.lblGrandTotalTax1.Size = New System.Drawing.Size(70, 13)
        Me.lblGrandTotalTax1.TabIndex = 22
        Me.lblGrandTotalTax1.Text = "0.00"
        '
        'lblGrandTotalTax2
        '
        Me.lblGrandTotalTax2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalTax2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalTax2.Location = New System.Drawing.Point(222, 67)
        Me.lblGrandTotalTax2.Name = "lblGrandTotalTax2"
        Me.lblGrandTotalTax2.Size = New System.Drawing.Size(70, 13)
        Me.lblGrandTotalTax2.TabIndex = 23
        Me.lblGrandTotalTax2.Text = "0.00"
        '
        'lblGrandTotalTax3
        '
        Me.lblGrandTotalTax3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalTax3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalTax3.Location = New System.Drawing.Point(328, 67)
        Me.lblGrandTotalTax3.Name = "lblGrandTotalTax3"
        Me.lblGrandTotalTax3.Size = New System.Drawing.Size(70, 13)
        Me.lblGrandTotalTax3.TabIndex = 24
        Me.lblGrandTotalTax3.Text = "0.00"
        '
        'lblGrandTotalIncludingTax
        '
        Me.lblGrandTotalIncludingTax.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGrandTotalIncludingTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalIncludingTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalIncludingTax.Location = New System.Drawing.Point(517, 67)
        Me.lblGrandTotalIncludingTax.Name = "lblGrandTotalIncludingTax"
        Me.lblGrandTotalIncludingTax.Size = New System.Drawing.Size(70, 13)
        Me.lblGrandTotalIncludingTax.TabIndex = 26
        Me.lblGrandTotalIncludingTax.Text = "0.00"
        '
        'lblGrandTotalTax
        '
        Me.lblGrandTotalTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalTax.Location = New System.Drawing.Point(427, 67)
        Me.lblGrandTotalTax.Name = "lblGrandTotalTax"
        Me.lblGrandTotalTax.Size = New System.Drawing.Size(70, 13)
        Me.lblGrandTotalTax.TabIndex = 25
        Me.lblGrandTotalTax.Text = "0.00"
        '
        'LabelControl13
        '
        Me.LabelControl13.AllowHtmlString = True
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(517, 33)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(70, 28)
        Me.LabelControl13.TabIndex = 17
        Me.LabelControl13.Text = "Grand Total<br>Inc Tax"
        '
        'lblGrandTotalTax1Label
        '
        Me.lblGrandTotalTax1Label.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGrandTotalTax1Label.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalTax1Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGrandTotalTax1Label.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblGrandTotalTax1Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalTax1Label.Location = New System.Drawing.Point(116, 33)
        Me.lblGrandTotalTax1Label.Name = "lblGrandTotalTax1Label"
        Me.lblGrandTotalTax1Label.Size = New System.Drawing.Size(70, 28)
        Me.lblGrandTotalTax1Label.TabIndex = 13
        Me.lblGrandTotalTax1Label.Text = "Tax 1"
        '
        'lblGrandTotalTax2Label
        '
        Me.lblGrandTotalTax2Label.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGrandTotalTax2Label.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalTax2Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGrandTotalTax2Label.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblGrandTotalTax2Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalTax2Label.Location = New System.Drawing.Point(222, 33)
        Me.lblGrandTotalTax2Label.Name = "lblGrandTotalTax2Label"
        Me.lblGrandTotalTax2Label.Size = New System.Drawing.Size(70, 28)
        Me.lblGrandTotalTax2Label.TabIndex = 14
        Me.lblGrandTotalTax2Label.Text = "Tax 2"
        '
        'lblGrandTotalTax3Label
        '
        Me.lblGrandTotalTax3Label.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGrandTotalTax3Label.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGrandTotalTax3Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGrandTotalTax3Label.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblGrandTotalTax3Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGrandTotalTax3Label.Location = New System.Drawing.Point(328, 33)
        Me.lblGrandTotalTax3Label.Name = "lblGrandTotalTax3Label"
        Me.lblGrandTotalTax3Label.Size = New System.Drawing.Size(70, 28)
        Me.lblGrandTotalTax3Label.TabIndex = 15
        Me.lblGrandTotalTax3Label.Text = "Tax 3"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(427, 33)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(70, 28)
        Me.LabelControl17.TabIndex = 16
        Me.LabelControl17.Text = "Total Tax"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(2, 24)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(617, 75)
        Me.ShapeContainer1.TabIndex = 29
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 520
        Me.LineShape3.X2 = 600
        Me.LineShape3.Y1 = 60
        Me.LineShape3.Y2 = 60
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 13
        Me.LineShape2.X2 = 600
        Me.LineShape2.Y1 = 40
        Me.LineShape2.Y2 = 40
        '
        'btnCalcBackwardsFromGrandTotal
        '
        Me.btnCalcBackwardsFromGrandTotal.Appearance.Options.UseTextOptions = True
        Me.btnCalcBackwardsFromGrandTotal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Wrap]
        Me.btnCalcBackwardsFromGrandTotal.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnCalcBackwardsFromGrandTotal.DropDownControl = Me.popupCalculateBasePriceFromTotal
        Me.btnCalcBackwardsFromGrandTotal.Image = My.Resources.Resources.navPublishIcon16
        Me.btnCalcBackwardsFromGrandTotal.Location = New System.Drawing.Point(5, 64)
        Me.btnCalcBackwardsFromGrandTotal.MenuManager = Me.BarManager1
        Me.btnCalcBackwardsFromGrandTotal.Name = "btnCalcBackwardsFromGrandTotal"
        Me.btnCalcBackwardsFromGrandTotal.Size = New System.Drawing.Size(88, 30)
        ToolTipTitleItem3.Text = "Calculate Base Rental from Total Price"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Use this to enter a total amount including tax. Cylavio will calculate the base exc" & _
    "luding tax by deducting all other extras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnCalcBackwardsFromGrandTotal.SuperTip = SuperToolTip3
        Me.btnCalcBackwardsFromGrandTotal.TabIndex = 71
        Me.btnCalcBackwardsFromGrandTotal.Text = "Set Total"
        Me.btnCalcBackwardsFromGrandTotal.ToolTip = "Generate link to Credit Card payment screen for this guest"
        '
        'popupCalculateBasePriceFromTotal
        '
        Me.popupCalculateBasePriceFromTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupCalculateBasePriceFromTotal.Controls.Add(Me.LabelControl43)
        Me.popupCalculateBasePriceFromTotal.Controls.Add(Me.btnSubmitCalcBasePriceFromTotalIncTax)
        Me.popupCalculateBasePriceFromTotal.Controls.Add(Me.txtCalcBaseRateFromGrandTotal)
        Me.popupCalculateBasePriceFromTotal.Controls.Add(Me.LabelControl37)
        Me.popupCalculateBasePriceFromTotal.Controls.Add(Me.LabelControl30)
        Me.popupCalculateBasePriceFromTotal.Location = New System.Drawing.Point(1041, 514)
        Me.popupCalculateBasePriceFromTotal.Manager = Me.BarManager1
        Me.popupCalculateBasePriceFromTotal.Name = "popupCalculateBasePriceFromTotal"
        Me.popupCalculateBasePriceFromTotal.ShowCloseButton = True
        Me.popupCalculateBasePriceFromTotal.Size = New System.Drawing.Size(270, 142)
        Me.popupCalculateBasePriceFromTotal.TabIndex = 79
        Me.popupCalculateBasePriceFromTotal.Visible = False
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl43.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl43.Location = New System.Drawing.Point(3, 62)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(258, 29)
        Me.LabelControl43.TabIndex = 4
        Me.LabelControl43.Text = "Entering a value of zero will set all rates to zero other than the cost of any ex" & _
    "tras."
        '
        'btnSubmitCalcBasePriceFromTotalIncTax
        '
        Me.btnSubmitCalcBasePriceFromTotalIncTax.Image = My.Resources.Resources.Status_Done
        Me.btnSubmitCalcBasePriceFromTotalIncTax.Location = New System.Drawing.Point(182, 103)
        Me.btnSubmitCalcBasePriceFromTotalIncTax.Name = "btnSubmitCalcBasePriceFromTotalIncTax"
        Me.btnSubmitCalcBasePriceFromTotalIncTax.Size = New System.Drawing.Size(73, 22)
        Me.btnSubmitCalcBasePriceFromTotalIncTax.TabIndex = 3
        Me.btnSubmitCalcBasePriceFromTotalIncTax.Text = "Submit"
        '
        'txtCalcBaseRateFromGrandTotal
        '
        Me.txtCalcBaseRateFromGrandTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCalcBaseRateFromGrandTotal.Location = New System.Drawing.Point(82, 105)
        Me.txtCalcBaseRateFromGrandTotal.Name = "txtCalcBaseRateFromGrandTotal"
        Me.txtCalcBaseRateFromGrandTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCalcBaseRateFromGrandTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCalcBaseRateFromGrandTotal.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtCalcBaseRateFromGrandTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCalcBaseRateFromGrandTotal.Properties.Mask.EditMask = "n2"
        Me.txtCalcBaseRateFromGrandTotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCalcBaseRateFromGrandTotal.Size = New System.Drawing.Size(70, 20)
        Me.txtCalcBaseRateFromGrandTotal.TabIndex = 2
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(8, 108)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl37.TabIndex = 1
        Me.LabelControl37.Text = "Total Inc Tax"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl30.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(5, 3)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(258, 58)
        Me.LabelControl30.TabIndex = 0
        Me.LabelControl30.Text = "Use this to enter a total amount including tax. Cylavio will calculate and adjust " & _
    "the base excluding tax. This is typically used by owners rather than management " & _
    "companies"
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
        Me.popupCardLink.Location = New System.Drawing.Point(901, 349)
        Me.popupCardLink.Manager = Me.BarManager1
        Me.popupCardLink.Name = "popupCardLink"
        Me.popupCardLink.ShowCloseButton = True
        Me.popupCardLink.Size = New System.Drawing.Size(254, 148)
        Me.popupCardLink.TabIndex = 69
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
        'LabelControl35
        '
        Me.LabelControl35.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.navClose
        Me.btnClose.Location = New System.Drawing.Point(749, 507)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 28)
        Me.btnClose.TabIndex = 42
        Me.btnClose.Text = "Close"
        '
        'grpUpdateExtras
        '
        Me.grpUpdateExtras.CaptionImage = My.Resources.Resources.navGeneralWebSettings16
        Me.grpUpdateExtras.Controls.Add(Me.btnEditExtra)
        Me.grpUpdateExtras.Controls.Add(Me.btnDeleteExtra)
        Me.grpUpdateExtras.Controls.Add(Me.btnAddExtra)
        Me.grpUpdateExtras.Location = New System.Drawing.Point(640, 293)
        Me.grpUpdateExtras.Name = "grpUpdateExtras"
        Me.grpUpdateExtras.Size = New System.Drawing.Size(100, 133)
        Me.grpUpdateExtras.TabIndex = 43
        Me.grpUpdateExtras.Text = "Extras"
        '
        'btnEditExtra
        '
        Me.btnEditExtra.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnEditExtra.DropDownControl = Me.popupEditExtra
        Me.btnEditExtra.Image = My.Resources.Resources.navExtrasEdit
        Me.btnEditExtra.Location = New System.Drawing.Point(5, 98)
        Me.btnEditExtra.Name = "btnEditExtra"
        Me.btnEditExtra.Size = New System.Drawing.Size(88, 25)
        Me.btnEditExtra.TabIndex = 45
        Me.btnEditExtra.Text = "Edit"
        '
        'popupEditExtra
        '
        Me.popupEditExtra.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEditExtra.Controls.Add(Me.pnlExtrasMCSplit)
        Me.popupEditExtra.Controls.Add(Me.btnSaveEditExtra)
        Me.popupEditExtra.Controls.Add(Me.txtEditExtraQty)
        Me.popupEditExtra.Controls.Add(Me.txtEditExtraPrice)
        Me.popupEditExtra.Controls.Add(Me.LabelControl18)
        Me.popupEditExtra.Controls.Add(Me.LabelControl15)
        Me.popupEditExtra.Controls.Add(Me.LabelControl16)
        Me.popupEditExtra.Controls.Add(Me.lblEditItem)
        Me.popupEditExtra.Location = New System.Drawing.Point(353, 578)
        Me.popupEditExtra.Manager = Me.BarManager1
        Me.popupEditExtra.Name = "popupEditExtra"
        Me.popupEditExtra.ShowCloseButton = True
        Me.popupEditExtra.Size = New System.Drawing.Size(204, 161)
        Me.popupEditExtra.TabIndex = 44
        Me.popupEditExtra.Visible = False
        '
        'pnlExtrasMCSplit
        '
        Me.pnlExtrasMCSplit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlExtrasMCSplit.Controls.Add(Me.lblPercentToMC)
        Me.pnlExtrasMCSplit.Controls.Add(Me.lblPercent)
        Me.pnlExtrasMCSplit.Controls.Add(Me.txtEditExtraPercentToMC)
        Me.pnlExtrasMCSplit.Location = New System.Drawing.Point(12, 91)
        Me.pnlExtrasMCSplit.Name = "pnlExtrasMCSplit"
        Me.pnlExtrasMCSplit.Size = New System.Drawing.Size(184, 32)
        Me.pnlExtrasMCSplit.TabIndex = 7
        '
        'lblPercentToMC
        '
        Me.lblPercentToMC.Location = New System.Drawing.Point(33, 6)
        Me.lblPercentToMC.Name = "lblPercentToMC"
        Me.lblPercentToMC.Size = New System.Drawing.Size(68, 13)
        Me.lblPercentToMC.TabIndex = 4
        Me.lblPercentToMC.Text = "Percent to MC"
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Location = New System.Drawing.Point(156, 6)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(18, 13)
        Me.lblPercent.TabIndex = 6
        Me.lblPercent.Text = "%"
        '
        'txtEditExtraPercentToMC
        '
        Me.txtEditExtraPercentToMC.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEditExtraPercentToMC.Location = New System.Drawing.Point(106, 3)
        Me.txtEditExtraPercentToMC.MenuManager = Me.BarManager1
        Me.txtEditExtraPercentToMC.Name = "txtEditExtraPercentToMC"
        Me.txtEditExtraPercentToMC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEditExtraPercentToMC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtEditExtraPercentToMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtEditExtraPercentToMC.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtEditExtraPercentToMC.Size = New System.Drawing.Size(44, 20)
        Me.txtEditExtraPercentToMC.TabIndex = 5
        '
        'btnSaveEditExtra
        '
        Me.btnSaveEditExtra.Location = New System.Drawing.Point(119, 129)
        Me.btnSaveEditExtra.Name = "btnSaveEditExtra"
        Me.btnSaveEditExtra.Size = New System.Drawing.Size(71, 24)
        Me.btnSaveEditExtra.TabIndex = 2
        Me.btnSaveEditExtra.Text = "Update"
        '
        'txtEditExtraQty
        '
        Me.txtEditExtraQty.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEditExtraQty.Location = New System.Drawing.Point(118, 65)
        Me.txtEditExtraQty.Name = "txtEditExtraQty"
        Me.txtEditExtraQty.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEditExtraQty.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtEditExtraQty.Properties.Mask.EditMask = "f0"
        Me.txtEditExtraQty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEditExtraQty.Size = New System.Drawing.Size(72, 20)
        Me.txtEditExtraQty.TabIndex = 1
        '
        'txtEditExtraPrice
        '
        Me.txtEditExtraPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEditExtraPrice.Location = New System.Drawing.Point(118, 39)
        Me.txtEditExtraPrice.Name = "txtEditExtraPrice"
        Me.txtEditExtraPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEditExtraPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtEditExtraPrice.Properties.Mask.EditMask = "n2"
        Me.txtEditExtraPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEditExtraPrice.Size = New System.Drawing.Size(72, 20)
        Me.txtEditExtraPrice.TabIndex = 0
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(45, 67)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl18.TabIndex = 3
        Me.LabelControl18.Text = "Quantity"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(45, 42)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl15.TabIndex = 2
        Me.LabelControl15.Text = "Item price"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl16.TabIndex = 1
        Me.LabelControl16.Text = "Edit item:"
        '
        'lblEditItem
        '
        Me.lblEditItem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEditItem.Location = New System.Drawing.Point(65, 9)
        Me.lblEditItem.Name = "lblEditItem"
        Me.lblEditItem.Size = New System.Drawing.Size(125, 20)
        Me.lblEditItem.TabIndex = 0
        Me.lblEditItem.Text = "Item"
        '
        'btnDeleteExtra
        '
        Me.btnDeleteExtra.Image = My.Resources.Resources.navExtrasDelete
        Me.btnDeleteExtra.Location = New System.Drawing.Point(5, 64)
        Me.btnDeleteExtra.Name = "btnDeleteExtra"
        Me.btnDeleteExtra.Size = New System.Drawing.Size(88, 25)
        Me.btnDeleteExtra.TabIndex = 44
        Me.btnDeleteExtra.Text = "Delete"
        '
        'btnAddExtra
        '
        Me.btnAddExtra.Image = My.Resources.Resources.navExtrasAdd
        Me.btnAddExtra.Location = New System.Drawing.Point(5, 32)
        Me.btnAddExtra.Name = "btnAddExtra"
        Me.btnAddExtra.Size = New System.Drawing.Size(88, 25)
        Me.btnAddExtra.TabIndex = 43
        Me.btnAddExtra.Text = "Add"
        '
        'PopupMenuBookedItems
        '
        Me.PopupMenuBookedItems.Manager = Me.BarManager1
        Me.PopupMenuBookedItems.MenuCaption = "Select Item to Add"
        Me.PopupMenuBookedItems.Name = "PopupMenuBookedItems"
        Me.PopupMenuBookedItems.ShowCaption = True
        '
        'grpQuote
        '
        Me.grpQuote.CaptionImage = My.Resources.Resources.navQuote16
        Me.grpQuote.Controls.Add(Me.btnQuoteGuestLink)
        Me.grpQuote.Controls.Add(Me.btnEmailQuote)
        Me.grpQuote.Controls.Add(Me.btnDeleteQuoteAndClose)
        Me.grpQuote.Controls.Add(Me.btnConvertQuoteToBooking)
        Me.grpQuote.Location = New System.Drawing.Point(749, 293)
        Me.grpQuote.Name = "grpQuote"
        Me.grpQuote.Size = New System.Drawing.Size(100, 168)
        Me.grpQuote.TabIndex = 49
        Me.grpQuote.Text = "Actions"
        Me.grpQuote.Visible = False
        '
        'btnQuoteGuestLink
        '
        Me.btnQuoteGuestLink.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnQuoteGuestLink.DropDownControl = Me.popupQuoteGuestLink
        Me.btnQuoteGuestLink.Image = CType(resources.GetObject("btnQuoteGuestLink.Image"), System.Drawing.Image)
        Me.btnQuoteGuestLink.Location = New System.Drawing.Point(5, 129)
        Me.btnQuoteGuestLink.Name = "btnQuoteGuestLink"
        Me.btnQuoteGuestLink.Size = New System.Drawing.Size(88, 25)
        Me.btnQuoteGuestLink.TabIndex = 48
        Me.btnQuoteGuestLink.Text = "Guest Link"
        '
        'popupQuoteGuestLink
        '
        Me.popupQuoteGuestLink.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupQuoteGuestLink.Controls.Add(Me.btnGeneralGuestLink)
        Me.popupQuoteGuestLink.Controls.Add(Me.LabelControl50)
        Me.popupQuoteGuestLink.Controls.Add(Me.txtDownPaymentAmount)
        Me.popupQuoteGuestLink.Controls.Add(Me.hlGuestLink)
        Me.popupQuoteGuestLink.Location = New System.Drawing.Point(1391, 474)
        Me.popupQuoteGuestLink.Manager = Me.BarManager1
        Me.popupQuoteGuestLink.Name = "popupQuoteGuestLink"
        Me.popupQuoteGuestLink.Size = New System.Drawing.Size(413, 93)
        Me.popupQuoteGuestLink.TabIndex = 94
        Me.popupQuoteGuestLink.Visible = False
        '
        'btnGeneralGuestLink
        '
        Me.btnGeneralGuestLink.Location = New System.Drawing.Point(140, 40)
        Me.btnGeneralGuestLink.Name = "btnGeneralGuestLink"
        Me.btnGeneralGuestLink.Size = New System.Drawing.Size(72, 23)
        Me.btnGeneralGuestLink.TabIndex = 7
        Me.btnGeneralGuestLink.Text = "Create Link"
        '
        'LabelControl50
        '
        Me.LabelControl50.Location = New System.Drawing.Point(11, 18)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl50.TabIndex = 6
        Me.LabelControl50.Text = "Down payment amount"
        '
        'txtDownPaymentAmount
        '
        Me.txtDownPaymentAmount.Location = New System.Drawing.Point(140, 15)
        Me.txtDownPaymentAmount.MenuManager = Me.BarManager1
        Me.txtDownPaymentAmount.Name = "txtDownPaymentAmount"
        Me.txtDownPaymentAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDownPaymentAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDownPaymentAmount.Size = New System.Drawing.Size(72, 20)
        Me.txtDownPaymentAmount.TabIndex = 2
        '
        'hlGuestLink
        '
        Me.hlGuestLink.Location = New System.Drawing.Point(11, 65)
        Me.hlGuestLink.MenuManager = Me.BarManager1
        Me.hlGuestLink.Name = "hlGuestLink"
        Me.hlGuestLink.Size = New System.Drawing.Size(399, 20)
        Me.hlGuestLink.TabIndex = 0
        '
        'btnEmailQuote
        '
        Me.btnEmailQuote.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnEmailQuote.DropDownControl = Me.popupEmailQuote
    End Sub

End Class
