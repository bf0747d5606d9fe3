Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWebGeneralSettings))
        Me.pnlArrivalDate.Controls.Add(Me.LabelControl40)
        Me.pnlArrivalDate.Location = New System.Drawing.Point(71, 14)
        Me.pnlArrivalDate.Name = "pnlArrivalDate"
        Me.pnlArrivalDate.Size = New System.Drawing.Size(126, 25)
        Me.pnlArrivalDate.TabIndex = 0
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl40.TabIndex = 0
        Me.LabelControl40.Text = "Arrival Date"
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(15, 264)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl53.TabIndex = 28
        Me.LabelControl53.Text = "Guests"
        '
        'DatePickerXOffset
        '
        Me.DatePickerXOffset.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DatePickerXOffset.Location = New System.Drawing.Point(82, 178)
        Me.DatePickerXOffset.Name = "DatePickerXOffset"
        Me.DatePickerXOffset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DatePickerXOffset.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DatePickerXOffset.Properties.IsFloatValue = False
        Me.DatePickerXOffset.Properties.Mask.EditMask = "N00"
        Me.DatePickerXOffset.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.DatePickerXOffset.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.DatePickerXOffset.Size = New System.Drawing.Size(42, 20)
        Me.DatePickerXOffset.TabIndex = 52
        '
        'dpBedsWidth
        '
        Me.dpBedsWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpBedsWidth.Location = New System.Drawing.Point(177, 242)
        Me.dpBedsWidth.Name = "dpBedsWidth"
        Me.dpBedsWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpBedsWidth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpBedsWidth.Properties.IsFloatValue = False
        Me.dpBedsWidth.Properties.Mask.EditMask = "N00"
        Me.dpBedsWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpBedsWidth.Size = New System.Drawing.Size(42, 20)
        Me.dpBedsWidth.TabIndex = 23
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(76, 111)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl38.TabIndex = 2
        Me.LabelControl38.Text = "Width (px)"
        '
        'dpSearchX
        '
        Me.dpSearchX.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpSearchX.Location = New System.Drawing.Point(82, 280)
        Me.dpSearchX.Name = "dpSearchX"
        Me.dpSearchX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpSearchX.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpSearchX.Properties.IsFloatValue = False
        Me.dpSearchX.Properties.Mask.EditMask = "N00"
        Me.dpSearchX.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpSearchX.Size = New System.Drawing.Size(42, 20)
        Me.dpSearchX.TabIndex = 29
        '
        'dpLocationVisible
        '
        Me.dpLocationVisible.Location = New System.Drawing.Point(239, 299)
        Me.dpLocationVisible.Name = "dpLocationVisible"
        Me.dpLocationVisible.Properties.Caption = ""
        Me.dpLocationVisible.Size = New System.Drawing.Size(26, 19)
        Me.dpLocationVisible.TabIndex = 51
        Me.dpLocationVisible.ToolTip = resources.GetString("dpLocationVisible.ToolTip")
        '
        'dpBedsY
        '
        Me.dpBedsY.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpBedsY.Location = New System.Drawing.Point(130, 242)
        Me.dpBedsY.Name = "dpBedsY"
        Me.dpBedsY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpBedsY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpBedsY.Properties.IsFloatValue = False
        Me.dpBedsY.Properties.Mask.EditMask = "N00"
        Me.dpBedsY.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpBedsY.Size = New System.Drawing.Size(42, 20)
        Me.dpBedsY.TabIndex = 22
        '
        'txtDPWidth
        '
        Me.txtDPWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDPWidth.Location = New System.Drawing.Point(145, 107)
        Me.txtDPWidth.Name = "txtDPWidth"
        Me.txtDPWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDPWidth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDPWidth.Properties.IsFloatValue = False
        Me.txtDPWidth.Properties.Mask.EditMask = "N00"
        Me.txtDPWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.txtDPWidth.Size = New System.Drawing.Size(57, 20)
        Me.txtDPWidth.TabIndex = 3
        '
        'dpSearchY
        '
        Me.dpSearchY.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpSearchY.Location = New System.Drawing.Point(130, 280)
        Me.dpSearchY.Name = "dpSearchY"
        Me.dpSearchY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpSearchY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpSearchY.Properties.IsFloatValue = False
        Me.dpSearchY.Properties.Mask.EditMask = "N00"
        Me.dpSearchY.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpSearchY.Size = New System.Drawing.Size(42, 20)
        Me.dpSearchY.TabIndex = 30
        '
        'LabelControl75
        '
        Me.LabelControl75.Location = New System.Drawing.Point(15, 302)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl75.TabIndex = 50
        Me.LabelControl75.Text = "Location *"
        '
        'dpBedsX
        '
        Me.dpBedsX.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpBedsX.Location = New System.Drawing.Point(82, 242)
        Me.dpBedsX.Name = "dpBedsX"
        Me.dpBedsX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpBedsX.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpBedsX.Properties.IsFloatValue = False
        Me.dpBedsX.Properties.Mask.EditMask = "N00"
        Me.dpBedsX.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpBedsX.Size = New System.Drawing.Size(42, 20)
        Me.dpBedsX.TabIndex = 21
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(76, 137)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl39.TabIndex = 4
        Me.LabelControl39.Text = "Height (px)"
        '
        'dpSearchWidth
        '
        Me.dpSearchWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpSearchWidth.Location = New System.Drawing.Point(177, 280)
        Me.dpSearchWidth.Name = "dpSearchWidth"
        Me.dpSearchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpSearchWidth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpSearchWidth.Properties.IsFloatValue = False
        Me.dpSearchWidth.Properties.Mask.EditMask = "N00"
        Me.dpSearchWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpSearchWidth.Size = New System.Drawing.Size(42, 20)
        Me.dpSearchWidth.TabIndex = 31
        '
        'dpLocationWidth
        '
        Me.dpLocationWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpLocationWidth.Location = New System.Drawing.Point(177, 299)
        Me.dpLocationWidth.Name = "dpLocationWidth"
        Me.dpLocationWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpLocationWidth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpLocationWidth.Properties.IsFloatValue = False
        Me.dpLocationWidth.Properties.Mask.EditMask = "N00"
        Me.dpLocationWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpLocationWidth.Size = New System.Drawing.Size(42, 20)
        Me.dpLocationWidth.TabIndex = 49
        '
        'LabelControl51
        '
        Me.LabelControl51.Location = New System.Drawing.Point(15, 226)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl51.TabIndex = 20
        Me.LabelControl51.Text = "Departure"
        '
        'txtDPHeight
        '
        Me.txtDPHeight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDPHeight.Location = New System.Drawing.Point(145, 133)
        Me.txtDPHeight.Name = "txtDPHeight"
        Me.txtDPHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDPHeight.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDPHeight.Properties.IsFloatValue = False
        Me.txtDPHeight.Properties.Mask.EditMask = "N00"
        Me.txtDPHeight.Properties.MaxValue = New Decimal(New Integer() {600, 0, 0, 0})
        Me.txtDPHeight.Size = New System.Drawing.Size(57, 20)
        Me.txtDPHeight.TabIndex = 5
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(15, 283)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl54.TabIndex = 32
        Me.LabelControl54.Text = "Search"
        '
        'dpLocationY
        '
        Me.dpLocationY.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpLocationY.Location = New System.Drawing.Point(130, 299)
        Me.dpLocationY.Name = "dpLocationY"
        Me.dpLocationY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpLocationY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpLocationY.Properties.IsFloatValue = False
        Me.dpLocationY.Properties.Mask.EditMask = "N00"
        Me.dpLocationY.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpLocationY.Size = New System.Drawing.Size(42, 20)
        Me.dpLocationY.TabIndex = 48
        '
        'dpDepartureWidth
        '
        Me.dpDepartureWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpDepartureWidth.Location = New System.Drawing.Point(177, 223)
        Me.dpDepartureWidth.Name = "dpDepartureWidth"
        Me.dpDepartureWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpDepartureWidth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpDepartureWidth.Properties.IsFloatValue = False
        Me.dpDepartureWidth.Properties.Mask.EditMask = "N00"
        Me.dpDepartureWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpDepartureWidth.Size = New System.Drawing.Size(42, 20)
        Me.dpDepartureWidth.TabIndex = 19
        '
        'LabelControl45
        '
        Me.LabelControl45.Location = New System.Drawing.Point(17, 43)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl45.TabIndex = 6
        Me.LabelControl45.Text = "Background Image http://"
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(235, 162)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl55.TabIndex = 33
        Me.LabelControl55.Text = "Visible"
        '
        'dpLocationX
        '
        Me.dpLocationX.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpLocationX.Location = New System.Drawing.Point(82, 299)
        Me.dpLocationX.Name = "dpLocationX"
        Me.dpLocationX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpLocationX.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpLocationX.Properties.IsFloatValue = False
        Me.dpLocationX.Properties.Mask.EditMask = "N00"
        Me.dpLocationX.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpLocationX.Size = New System.Drawing.Size(42, 20)
        Me.dpLocationX.TabIndex = 47
        '
        'dpDepartureY
        '
        Me.dpDepartureY.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpDepartureY.Location = New System.Drawing.Point(130, 223)
        Me.dpDepartureY.Name = "dpDepartureY"
        Me.dpDepartureY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpDepartureY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpDepartureY.Properties.IsFloatValue = False
        Me.dpDepartureY.Properties.Mask.EditMask = "N00"
        Me.dpDepartureY.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpDepartureY.Size = New System.Drawing.Size(42, 20)
        Me.dpDepartureY.TabIndex = 18
        '
        'txtDPBGImage
        '
        Me.txtDPBGImage.Location = New System.Drawing.Point(147, 41)
        Me.txtDPBGImage.Name = "txtDPBGImage"
        Me.txtDPBGImage.Properties.MaxLength = 200
        Me.txtDPBGImage.Size = New System.Drawing.Size(411, 20)
        Me.txtDPBGImage.TabIndex = 7
        '
        'dpBedsVisible
        '
        Me.dpBedsVisible.Location = New System.Drawing.Point(239, 242)
        Me.dpBedsVisible.Name = "dpBedsVisible"
        Me.dpBedsVisible.Properties.Caption = ""
        Me.dpBedsVisible.Size = New System.Drawing.Size(26, 19)
        Me.dpBedsVisible.TabIndex = 36
        '
        'btnGetSearchImage
        '
        Me.btnGetSearchImage.Location = New System.Drawing.Point(564, 68)
        Me.btnGetSearchImage.Name = "btnGetSearchImage"
        Me.btnGetSearchImage.Size = New System.Drawing.Size(52, 21)
        Me.btnGetSearchImage.TabIndex = 46
        Me.btnGetSearchImage.Text = "Get"
        '
        'dpDepartureX
        '
        Me.dpDepartureX.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpDepartureX.Location = New System.Drawing.Point(82, 223)
        Me.dpDepartureX.Name = "dpDepartureX"
        Me.dpDepartureX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpDepartureX.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpDepartureX.Properties.IsFloatValue = False
        Me.dpDepartureX.Properties.Mask.EditMask = "N00"
        Me.dpDepartureX.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpDepartureX.Size = New System.Drawing.Size(42, 20)
        Me.dpDepartureX.TabIndex = 17
        '
        'btnGetBackgroundImage
        '
        Me.btnGetBackgroundImage.Location = New System.Drawing.Point(564, 40)
        Me.btnGetBackgroundImage.Name = "btnGetBackgroundImage"
        Me.btnGetBackgroundImage.Size = New System.Drawing.Size(52, 21)
        Me.btnGetBackgroundImage.TabIndex = 8
        Me.btnGetBackgroundImage.Text = "Get"
        '
        'dpGuestsVisible
        '
        Me.dpGuestsVisible.Location = New System.Drawing.Point(239, 261)
        Me.dpGuestsVisible.Name = "dpGuestsVisible"
        Me.dpGuestsVisible.Properties.Caption = ""
        Me.dpGuestsVisible.Size = New System.Drawing.Size(26, 19)
        Me.dpGuestsVisible.TabIndex = 37
        '
        'txtDPSearchImage
        '
        Me.txtDPSearchImage.Location = New System.Drawing.Point(147, 69)
        Me.txtDPSearchImage.Name = "txtDPSearchImage"
        Me.txtDPSearchImage.Properties.MaxLength = 200
        Me.txtDPSearchImage.Size = New System.Drawing.Size(411, 20)
        Me.txtDPSearchImage.TabIndex = 45
        '
        'LabelControl50
        '
        Me.LabelControl50.Location = New System.Drawing.Point(15, 207)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl50.TabIndex = 16
        Me.LabelControl50.Text = "Arrival"
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(15, 111)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl46.TabIndex = 9
        Me.LabelControl46.Text = "Date Picker"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.EditValue = True
        Me.CheckEdit2.Enabled = False
        Me.CheckEdit2.Location = New System.Drawing.Point(239, 204)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = ""
        Me.CheckEdit2.Size = New System.Drawing.Size(26, 19)
        Me.CheckEdit2.TabIndex = 38
        '
        'LabelControl57
        '
        Me.LabelControl57.Location = New System.Drawing.Point(17, 71)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl57.TabIndex = 44
        Me.LabelControl57.Text = "Search Image http://"
        '
        'dpArrivalWidth
        '
        Me.dpArrivalWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpArrivalWidth.Location = New System.Drawing.Point(177, 204)
        Me.dpArrivalWidth.Name = "dpArrivalWidth"
        Me.dpArrivalWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpArrivalWidth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpArrivalWidth.Properties.IsFloatValue = False
        Me.dpArrivalWidth.Properties.Mask.EditMask = "N00"
        Me.dpArrivalWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpArrivalWidth.Size = New System.Drawing.Size(42, 20)
        Me.dpArrivalWidth.TabIndex = 15
        '
        'LabelControl47
        '
        Me.LabelControl47.Location = New System.Drawing.Point(100, 162)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl47.TabIndex = 10
        Me.LabelControl47.Text = "X"
        '
        'CheckEdit4
        '
        Me.CheckEdit4.EditValue = True
        Me.CheckEdit4.Enabled = False
        Me.CheckEdit4.Location = New System.Drawing.Point(239, 223)
        Me.CheckEdit4.Name = "CheckEdit4"
        Me.CheckEdit4.Properties.Caption = ""
        Me.CheckEdit4.Size = New System.Drawing.Size(26, 19)
        Me.CheckEdit4.TabIndex = 39
        '
        'LabelControl48
        '
        Me.LabelControl48.Location = New System.Drawing.Point(146, 162)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl48.TabIndex = 11
        Me.LabelControl48.Text = "Y"
        '
        'dpArrivalY
        '
        Me.dpArrivalY.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpArrivalY.Location = New System.Drawing.Point(130, 204)
        Me.dpArrivalY.Name = "dpArrivalY"
        Me.dpArrivalY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpArrivalY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpArrivalY.Properties.IsFloatValue = False
        Me.dpArrivalY.Properties.Mask.EditMask = "N00"
        Me.dpArrivalY.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpArrivalY.Size = New System.Drawing.Size(42, 20)
        Me.dpArrivalY.TabIndex = 14
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(366, 18)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl56.TabIndex = 42
        Me.LabelControl56.Text = "HTML (right side)"
        '
        'CheckEdit5
        '
        Me.CheckEdit5.EditValue = True
        Me.CheckEdit5.Enabled = False
        Me.CheckEdit5.Location = New System.Drawing.Point(239, 280)
        Me.CheckEdit5.Name = "CheckEdit5"
        Me.CheckEdit5.Properties.Caption = ""
        Me.CheckEdit5.Size = New System.Drawing.Size(26, 19)
        Me.CheckEdit5.TabIndex = 40
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(182, 162)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl49.TabIndex = 12
        Me.LabelControl49.Text = "Width"
        '
        'dpArrivalX
        '
        Me.dpArrivalX.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpArrivalX.Location = New System.Drawing.Point(82, 204)
        Me.dpArrivalX.Name = "dpArrivalX"
        Me.dpArrivalX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpArrivalX.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpArrivalX.Properties.IsFloatValue = False
        Me.dpArrivalX.Properties.Mask.EditMask = "N00"
        Me.dpArrivalX.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpArrivalX.Size = New System.Drawing.Size(42, 20)
        Me.dpArrivalX.TabIndex = 13
        '
        'dpHTML
        '
        Me.dpHTML.Location = New System.Drawing.Point(466, 15)
        Me.dpHTML.Name = "dpHTML"
        Me.dpHTML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.dpHTML.Size = New System.Drawing.Size(95, 20)
        Me.dpHTML.TabIndex = 41
        '
        'tbLocations
        '
        Me.tbLocations.Controls.Add(Me.GroupControl2)
        Me.tbLocations.Controls.Add(Me.GroupControl6)
        Me.tbLocations.Controls.Add(Me.PanelControl5)
        Me.tbLocations.Image = My.Resources.Resources.webIcon16x161
        Me.tbLocations.Name = "tbLocations"
        Me.tbLocations.Size = New System.Drawing.Size(1206, 764)
        Me.tbLocations.Text = "Location Editor"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtLocationDescription)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(334, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(872, 482)
        Me.GroupControl2.TabIndex = 6
        Me.GroupControl2.Text = "Search Page Location Description"
        '
        'txtLocationDescription
        '
        Me.txtLocationDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLocationDescription.Location = New System.Drawing.Point(2, 21)
        Me.txtLocationDescription.Name = "txtLocationDescription"
        Me.txtLocationDescription.Size = New System.Drawing.Size(868, 459)
        Me.txtLocationDescription.TabIndex = 5
        Me.txtLocationDescription.UseOptimizedRendering = True
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.txtLocationSummary)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl6.Location = New System.Drawing.Point(334, 482)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(872, 282)
        Me.GroupControl6.TabIndex = 7
        Me.GroupControl6.Text = "Location Summary"
        '
        'txtLocationSummary
        '
        Me.txtLocationSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLocationSummary.Location = New System.Drawing.Point(2, 21)
        Me.txtLocationSummary.Name = "txtLocationSummary"
        Me.txtLocationSummary.Size = New System.Drawing.Size(868, 259)
        Me.txtLocationSummary.TabIndex = 5
        Me.txtLocationSummary.UseOptimizedRendering = True
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.GridControlWebLocations)
        Me.PanelControl5.Controls.Add(Me.PanelControl6)
        Me.PanelControl5.Controls.Add(Me.GroupControl1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(334, 764)
        Me.PanelControl5.TabIndex = 3
        '
        'GridControlWebLocations
        '
        Me.GridControlWebLocations.DataSource = Me.BSWebsiteLocationLists
        Me.GridControlWebLocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlWebLocations.Location = New System.Drawing.Point(0, 137)
        Me.GridControlWebLocations.MainView = Me.GridViewWebLocations
        Me.GridControlWebLocations.Name = "GridControlWebLocations"
        Me.GridControlWebLocations.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txt100, Me.RepositoryItemMemoExEdit1})
        Me.GridControlWebLocations.Size = New System.Drawing.Size(334, 598)
        Me.GridControlWebLocations.TabIndex = 1
        Me.GridControlWebLocations.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWebLocations})
        '
        'GridViewWebLocations
        '
        Me.GridViewWebLocations.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15})
        Me.GridViewWebLocations.GridControl = Me.GridControlWebLocations
        Me.GridViewWebLocations.Name = "GridViewWebLocations"
        Me.GridViewWebLocations.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewWebLocations.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewWebLocations.OptionsView.ShowAutoFilterRow = True
        Me.GridViewWebLocations.OptionsView.ShowGroupPanel = False
        Me.GridViewWebLocations.OptionsView.ShowViewCaption = True
        Me.GridViewWebLocations.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn14, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridViewWebLocations.ViewCaption = "Selected Locations"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Location Name"
        Me.GridColumn14.ColumnEdit = Me.txt100
        Me.GridColumn14.FieldName = "LocationName"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'txt100
        '
        Me.txt100.AutoHeight = False
        Me.txt100.MaxLength = 100
        Me.txt100.Name = "txt100"
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Location ID (LID)"
        Me.GridColumn15.FieldName = "ID"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsColumn.AllowFocus = False
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.DatePickerAdvancedLocation)
        Me.PanelControl6.Controls.Add(Me.btnDeleteWebsiteLocation)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 735)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(334, 29)
        Me.PanelControl6.TabIndex = 4
        '
        'DatePickerAdvancedLocation
        '
        Me.DatePickerAdvancedLocation.Dock = System.Windows.Forms.DockStyle.Left
        Me.DatePickerAdvancedLocation.Location = New System.Drawing.Point(0, 0)
        Me.DatePickerAdvancedLocation.Name = "DatePickerAdvancedLocation"
        Me.DatePickerAdvancedLocation.Properties.Appearance.Options.UseTextOptions = True
        Me.DatePickerAdvancedLocation.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DatePickerAdvancedLocation.Properties.AutoHeight = False
        Me.DatePickerAdvancedLocation.Properties.Caption = "Enable Location Picker on top search bar?"
        Me.DatePickerAdvancedLocation.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DatePickerAdvancedLocation.Size = New System.Drawing.Size(232, 29)
        Me.DatePickerAdvancedLocation.TabIndex = 55
        Me.DatePickerAdvancedLocation.ToolTip = "If you use the top-left date picker, and have enabled the location picker on ther" & _
    "e, then the location picker will always be visible on the top search bar"
        '
        'btnDeleteWebsiteLocation
        '
        Me.btnDeleteWebsiteLocation.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDeleteWebsiteLocation.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteWebsiteLocation.Location = New System.Drawing.Point(267, 0)
        Me.btnDeleteWebsiteLocation.Name = "btnDeleteWebsiteLocation"
        Me.btnDeleteWebsiteLocation.Size = New System.Drawing.Size(67, 29)
        Me.btnDeleteWebsiteLocation.TabIndex = 1
        Me.btnDeleteWebsiteLocation.Text = "Delete"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LocationSelector1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(334, 137)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Add Locations to Website Search"
        '
        'LocationSelector1
        '
        Me.LocationSelector1.CommunityID = 0
        Me.LocationSelector1.EnableAddLocationToSearch = False
        Me.LocationSelector1.Location = New System.Drawing.Point(5, 24)
        Me.LocationSelector1.Name = "LocationSelector1"
        Me.LocationSelector1.Size = New System.Drawing.Size(326, 109)
        Me.LocationSelector1.TabIndex = 0
        '
        'tbGallery
        '
        Me.tbGallery.Controls.Add(Me.GroupControl10)
        Me.tbGallery.Controls.Add(Me.GroupControl9)
        Me.tbGallery.Controls.Add(Me.GroupControl8)
        Me.tbGallery.Controls.Add(Me.GroupControl7)
        Me.tbGallery.Image = My.Resources.Resources.navImageLibrary16
        Me.tbGallery.Name = "tbGallery"
    End Sub

End Class
