Partial Class PanelPropertyDetails
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'ckGolfIncluded
        '
        Me.ckGolfIncluded.Name = "ckGolfIncluded"
        Me.ckGolfIncluded.Properties.Caption = "Golf Included"
        Me.ckGolfIncluded.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckGolfIncluded.Properties.ValueChecked = -1
        Me.ckGolfIncluded.Properties.ValueUnchecked = 0
        Me.ckGolfIncluded.Size = New System.Drawing.Size(195, 19)
        Me.ckGolfIncluded.TabIndex = 8
        '
        'PictureEdit16
        '
        Me.PictureEdit16.EditValue = My.Resources.Resources.icoGolfView
        Me.PictureEdit16.Location = New System.Drawing.Point(9, 42)
        Me.PictureEdit16.Name = "PictureEdit16"
        Me.PictureEdit16.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit16.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit16.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit16.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit16.TabIndex = 106
        '
        'ckGolfView
        '
        Me.ckGolfView.EditValue = 0
        Me.ckGolfView.Location = New System.Drawing.Point(65, 43)
        Me.ckGolfView.Name = "ckGolfView"
        Me.ckGolfView.Properties.Caption = "Golf View"
        Me.ckGolfView.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckGolfView.Properties.ValueChecked = -1
        Me.ckGolfView.Properties.ValueUnchecked = 0
        Me.ckGolfView.Size = New System.Drawing.Size(195, 19)
        Me.ckGolfView.TabIndex = 1
        '
        'ckStroller
        '
        Me.ckStroller.EditValue = 0
        Me.ckStroller.Location = New System.Drawing.Point(65, 10)
        Me.ckStroller.Name = "ckStroller"
        Me.ckStroller.Properties.Caption = "Stroller / Pushchair"
        Me.ckStroller.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckStroller.Properties.ValueChecked = -1
        Me.ckStroller.Properties.ValueUnchecked = 0
        Me.ckStroller.Size = New System.Drawing.Size(195, 19)
        Me.ckStroller.TabIndex = 0
        '
        'PictureEdit17
        '
        Me.PictureEdit17.EditValue = My.Resources.Resources.icoStroller
        Me.PictureEdit17.Location = New System.Drawing.Point(9, 7)
        Me.PictureEdit17.Name = "PictureEdit17"
        Me.PictureEdit17.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit17.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit17.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit17.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit17.TabIndex = 108
        '
        'PictureEdit18
        '
        Me.PictureEdit18.EditValue = My.Resources.Resources.icoHighChair
        Me.PictureEdit18.Location = New System.Drawing.Point(301, 44)
        Me.PictureEdit18.Name = "PictureEdit18"
        Me.PictureEdit18.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit18.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit18.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit18.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit18.TabIndex = 110
        '
        'ckHighChair
        '
        Me.ckHighChair.EditValue = 0
        Me.ckHighChair.Location = New System.Drawing.Point(351, 47)
        Me.ckHighChair.Name = "ckHighChair"
        Me.ckHighChair.Properties.Caption = "High Chair"
        Me.ckHighChair.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckHighChair.Properties.ValueChecked = -1
        Me.ckHighChair.Properties.ValueUnchecked = 0
        Me.ckHighChair.Size = New System.Drawing.Size(195, 19)
        Me.ckHighChair.TabIndex = 3
        '
        'PictureEdit19
        '
        Me.PictureEdit19.EditValue = My.Resources.Resources.icoCot
        Me.PictureEdit19.Location = New System.Drawing.Point(9, 44)
        Me.PictureEdit19.Name = "PictureEdit19"
        Me.PictureEdit19.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit19.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit19.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit19.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit19.TabIndex = 112
        '
        'ckCrib
        '
        Me.ckCrib.EditValue = 0
        Me.ckCrib.Location = New System.Drawing.Point(65, 47)
        Me.ckCrib.Name = "ckCrib"
        Me.ckCrib.Properties.Caption = "Crib / Cot"
        Me.ckCrib.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCrib.Properties.ValueChecked = -1
        Me.ckCrib.Properties.ValueUnchecked = 0
        Me.ckCrib.Size = New System.Drawing.Size(195, 19)
        Me.ckCrib.TabIndex = 1
        '
        'PictureEdit20
        '
        Me.PictureEdit20.EditValue = My.Resources.Resources.icoBBQ
        Me.PictureEdit20.Location = New System.Drawing.Point(9, 9)
        Me.PictureEdit20.Name = "PictureEdit20"
        Me.PictureEdit20.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit20.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit20.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit20.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit20.TabIndex = 114
        '
        'ckBBQ
        '
        Me.ckBBQ.EditValue = 0
        Me.ckBBQ.Location = New System.Drawing.Point(65, 12)
        Me.ckBBQ.Name = "ckBBQ"
        Me.ckBBQ.Properties.Caption = "BBQ"
        Me.ckBBQ.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckBBQ.Properties.ValueChecked = -1
        Me.ckBBQ.Properties.ValueUnchecked = 0
        Me.ckBBQ.Size = New System.Drawing.Size(195, 19)
        Me.ckBBQ.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(50, 14)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(419, 13)
        Me.LabelControl4.TabIndex = 115
        Me.LabelControl4.Text = "Select options below, only where the item is included with the property at no ext" & _
    "ra cost"
        '
        'ckElectricFireplace
        '
        Me.ckElectricFireplace.Location = New System.Drawing.Point(65, 11)
        Me.ckElectricFireplace.Name = "ckElectricFireplace"
        Me.ckElectricFireplace.Properties.Caption = "Electric Fireplace"
        Me.ckElectricFireplace.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckElectricFireplace.Size = New System.Drawing.Size(195, 19)
        Me.ckElectricFireplace.TabIndex = 0
        '
        'ckWoodBurningFireplace
        '
        Me.ckWoodBurningFireplace.Location = New System.Drawing.Point(65, 47)
        Me.ckWoodBurningFireplace.Name = "ckWoodBurningFireplace"
        Me.ckWoodBurningFireplace.Properties.Caption = "Wood Burning Fireplace"
        Me.ckWoodBurningFireplace.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckWoodBurningFireplace.Size = New System.Drawing.Size(195, 19)
        Me.ckWoodBurningFireplace.TabIndex = 1
        '
        'ckWiredInternetAccess
        '
        Me.ckWiredInternetAccess.Location = New System.Drawing.Point(65, 46)
        Me.ckWiredInternetAccess.Name = "ckWiredInternetAccess"
        Me.ckWiredInternetAccess.Properties.Caption = "Wired Internet Access"
        Me.ckWiredInternetAccess.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckWiredInternetAccess.Size = New System.Drawing.Size(195, 19)
        Me.ckWiredInternetAccess.TabIndex = 1
        '
        'ckSouthFacingPool
        '
        Me.ckSouthFacingPool.Location = New System.Drawing.Point(351, 79)
        Me.ckSouthFacingPool.Name = "ckSouthFacingPool"
        Me.ckSouthFacingPool.Properties.Caption = "South Facing Pool"
        Me.ckSouthFacingPool.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSouthFacingPool.Size = New System.Drawing.Size(195, 19)
        Me.ckSouthFacingPool.TabIndex = 7
        '
        'ckPrivacyFence
        '
        Me.ckPrivacyFence.Location = New System.Drawing.Point(351, 11)
        Me.ckPrivacyFence.Name = "ckPrivacyFence"
        Me.ckPrivacyFence.Properties.Caption = "Privacy Fence"
        Me.ckPrivacyFence.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPrivacyFence.Size = New System.Drawing.Size(195, 19)
        Me.ckPrivacyFence.TabIndex = 2
        '
        'ckPacknPlay
        '
        Me.ckPacknPlay.Location = New System.Drawing.Point(351, 10)
        Me.ckPacknPlay.Name = "ckPacknPlay"
        Me.ckPacknPlay.Properties.Caption = "Pack n Play"
        Me.ckPacknPlay.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPacknPlay.Size = New System.Drawing.Size(195, 19)
        Me.ckPacknPlay.TabIndex = 2
        '
        'ckGasFirePlace
        '
        Me.ckGasFirePlace.Location = New System.Drawing.Point(351, 11)
        Me.ckGasFirePlace.Name = "ckGasFirePlace"
        Me.ckGasFirePlace.Properties.Caption = "Gas Fireplace"
        Me.ckGasFirePlace.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckGasFirePlace.Size = New System.Drawing.Size(195, 19)
        Me.ckGasFirePlace.TabIndex = 3
        '
        'ckFreeSolarHeatedPool
        '
        Me.ckFreeSolarHeatedPool.Location = New System.Drawing.Point(351, 10)
        Me.ckFreeSolarHeatedPool.Name = "ckFreeSolarHeatedPool"
        Me.ckFreeSolarHeatedPool.Properties.Caption = "Free Solar Heat"
        Me.ckFreeSolarHeatedPool.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckFreeSolarHeatedPool.Size = New System.Drawing.Size(195, 19)
        Me.ckFreeSolarHeatedPool.TabIndex = 5
        '
        'ckFreeCalls
        '
        Me.ckFreeCalls.Location = New System.Drawing.Point(351, 12)
        Me.ckFreeCalls.Name = "ckFreeCalls"
        Me.ckFreeCalls.Properties.Caption = "Free Calls"
        Me.ckFreeCalls.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckFreeCalls.Size = New System.Drawing.Size(195, 19)
        Me.ckFreeCalls.TabIndex = 7
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.navBedsGuestsBaths
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer6)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer7)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer8)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer9)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.navBedsGuestsBaths, Me.navPool, Me.navFacilities, Me.navInternet, Me.navKids, Me.navHeatingCooling, Me.navView, Me.navActivities, Me.navOtherFeatures})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 577
        Me.NavBarControl1.Size = New System.Drawing.Size(577, 893)
        Me.NavBarControl1.TabIndex = 125
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'navBedsGuestsBaths
        '
        Me.navBedsGuestsBaths.Caption = "Beds / Sleeps / Baths"
        Me.navBedsGuestsBaths.ControlContainer = Me.NavBarGroupControlContainer1
        Me.navBedsGuestsBaths.Expanded = True
        Me.navBedsGuestsBaths.GroupClientHeight = 205
        Me.navBedsGuestsBaths.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navBedsGuestsBaths.LargeImage = My.Resources.Resources.NoOfBedrooms
        Me.navBedsGuestsBaths.Name = "navBedsGuestsBaths"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.txtFloor)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl10)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.txtArea)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl9)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.PictureEdit65)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.PictureEdit50)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.ckExtraBed)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.ckSofaBed)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbTwinBeds)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl8)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbFullBeds)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl7)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbQueenBeds)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl6)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbKingBeds)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl5)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl1)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbSleeps)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.PictureEdit5)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl3)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.PictureEdit2)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.PictureEdit1)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbBaths)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbBeds)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl2)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(575, 204)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'txtFloor
        '
        Me.txtFloor.Location = New System.Drawing.Point(495, 173)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFloor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtFloor.Properties.Mask.EditMask = "[0-9]+"
        Me.txtFloor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtFloor.Properties.MaxLength = 6
        Me.txtFloor.Size = New System.Drawing.Size(51, 20)
        Me.txtFloor.TabIndex = 106
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(350, 176)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl10.TabIndex = 105
        Me.LabelControl10.Text = "Floor Level (1 = Ground)"
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(495, 143)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Properties.Appearance.Options.UseTextOptions = True
        Me.txtArea.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtArea.Properties.Mask.EditMask = "[0-9]+"
        Me.txtArea.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtArea.Properties.MaxLength = 6
        Me.txtArea.Size = New System.Drawing.Size(51, 20)
        Me.txtArea.TabIndex = 104
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(350, 146)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl9.TabIndex = 103
        Me.LabelControl9.Text = "Floor Area"
        '
        'PictureEdit65
        '
        Me.PictureEdit65.EditValue = My.Resources.Resources.icoSofabed
        Me.PictureEdit65.Location = New System.Drawing.Point(8, 108)
        Me.PictureEdit65.Name = "PictureEdit65"
        Me.PictureEdit65.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit65.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit65.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit65.Size = New System.Drawing.Size(44, 28)
        Me.PictureEdit65.TabIndex = 102
        '
        'PictureEdit50
        '
        Me.PictureEdit50.EditValue = My.Resources.Resources.icoExtrabed
        Me.PictureEdit50.Location = New System.Drawing.Point(8, 140)
        Me.PictureEdit50.Name = "PictureEdit50"
        Me.PictureEdit50.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit50.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit50.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit50.Size = New System.Drawing.Size(44, 28)
        Me.PictureEdit50.TabIndex = 101
        '
        'ckExtraBed
        '
        Me.ckExtraBed.Location = New System.Drawing.Point(64, 142)
        Me.ckExtraBed.Name = "ckExtraBed"
        Me.ckExtraBed.Properties.Caption = "Extra Bed"
        Me.ckExtraBed.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckExtraBed.Size = New System.Drawing.Size(196, 19)
        Me.ckExtraBed.TabIndex = 4
        '
        'ckSofaBed
        '
        Me.ckSofaBed.Location = New System.Drawing.Point(64, 113)
        Me.ckSofaBed.Name = "ckSofaBed"
        Me.ckSofaBed.Properties.Caption = "Sofa Bed"
        Me.ckSofaBed.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSofaBed.Size = New System.Drawing.Size(196, 19)
        Me.ckSofaBed.TabIndex = 3
        '
        'cmbTwinBeds
        '
        Me.cmbTwinBeds.EditValue = 0
        Me.cmbTwinBeds.Location = New System.Drawing.Point(495, 112)
        Me.cmbTwinBeds.Name = "cmbTwinBeds"
        Me.cmbTwinBeds.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTwinBeds.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbTwinBeds.Size = New System.Drawing.Size(51, 20)
        Me.cmbTwinBeds.TabIndex = 8
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(350, 115)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(139, 13)
        Me.LabelControl8.TabIndex = 89
        Me.LabelControl8.Text = "Number of Twin / Single beds"
        '
        'cmbFullBeds
        '
        Me.cmbFullBeds.EditValue = 0
        Me.cmbFullBeds.Location = New System.Drawing.Point(495, 77)
        Me.cmbFullBeds.Name = "cmbFullBeds"
        Me.cmbFullBeds.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFullBeds.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbFullBeds.Size = New System.Drawing.Size(51, 20)
        Me.cmbFullBeds.TabIndex = 7
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(350, 80)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl7.TabIndex = 87
        Me.LabelControl7.Text = "Number of Full beds"
        '
        'cmbQueenBeds
        '
        Me.cmbQueenBeds.EditValue = 0
        Me.cmbQueenBeds.Location = New System.Drawing.Point(495, 42)
        Me.cmbQueenBeds.Name = "cmbQueenBeds"
        Me.cmbQueenBeds.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbQueenBeds.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbQueenBeds.Size = New System.Drawing.Size(51, 20)
        Me.cmbQueenBeds.TabIndex = 6
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(350, 45)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl6.TabIndex = 85
        Me.LabelControl6.Text = "Number of Queen beds"
        '
        'cmbKingBeds
        '
        Me.cmbKingBeds.EditValue = 0
        Me.cmbKingBeds.Location = New System.Drawing.Point(495, 8)
        Me.cmbKingBeds.Name = "cmbKingBeds"
        Me.cmbKingBeds.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbKingBeds.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbKingBeds.Size = New System.Drawing.Size(51, 20)
        Me.cmbKingBeds.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(350, 11)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl5.TabIndex = 83
        Me.LabelControl5.Text = "Number of King beds"
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit49)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckPrivatePoolHeatable)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit34)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckOutDoorHotTub)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit33)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckPoolAccess)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckIndoorHotTub)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit32)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckIndoorJacuzzi)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit31)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit21)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit22)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckCommunalPool)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckSpa)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckFreeSolarHeatedPool)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit3)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit4)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckPool)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.ckSouthFacingPool)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.PictureEdit13)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(575, 183)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'PictureEdit49
        '
        Me.PictureEdit49.EditValue = My.Resources.Resources.icoPool
        Me.PictureEdit49.Location = New System.Drawing.Point(301, 42)
        Me.PictureEdit49.Name = "PictureEdit49"
        Me.PictureEdit49.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit49.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit49.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit49.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit49.TabIndex = 135
        '
        'ckPrivatePoolHeatable
        '
        Me.ckPrivatePoolHeatable.Location = New System.Drawing.Point(348, 45)
        Me.ckPrivatePoolHeatable.Name = "ckPrivatePoolHeatable"
        Me.ckPrivatePoolHeatable.Properties.Caption = "Private Pool Heatable"
        Me.ckPrivatePoolHeatable.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPrivatePoolHeatable.Size = New System.Drawing.Size(198, 19)
        Me.ckPrivatePoolHeatable.TabIndex = 6
        '
        'PictureEdit34
        '
        Me.PictureEdit34.EditValue = My.Resources.Resources.icoIndoorJacuzziTub
        Me.PictureEdit34.Location = New System.Drawing.Point(301, 146)
        Me.PictureEdit34.Name = "PictureEdit34"
        Me.PictureEdit34.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit34.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit34.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit34.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit34.TabIndex = 133
        '
        'ckOutDoorHotTub
        '
        Me.ckOutDoorHotTub.Location = New System.Drawing.Point(65, 113)
        Me.ckOutDoorHotTub.Name = "ckOutDoorHotTub"
        Me.ckOutDoorHotTub.Properties.Caption = "Outdoor Hot-tub"
        Me.ckOutDoorHotTub.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOutDoorHotTub.Size = New System.Drawing.Size(195, 19)
        Me.ckOutDoorHotTub.TabIndex = 3
        '
        'PictureEdit33
        '
        Me.PictureEdit33.EditValue = My.Resources.Resources.icoPoolAccess
        Me.PictureEdit33.Location = New System.Drawing.Point(301, 112)
        Me.PictureEdit33.Name = "PictureEdit33"
        Me.PictureEdit33.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit33.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit33.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit33.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit33.TabIndex = 131
        '
        'ckPoolAccess
        '
        Me.ckPoolAccess.Location = New System.Drawing.Point(351, 114)
        Me.ckPoolAccess.Name = "ckPoolAccess"
        Me.ckPoolAccess.Properties.Caption = "Pool Access"
        Me.ckPoolAccess.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPoolAccess.Size = New System.Drawing.Size(195, 19)
        Me.ckPoolAccess.TabIndex = 8
        '
        'ckIndoorHotTub
        '
        Me.ckIndoorHotTub.EditValue = 0
        Me.ckIndoorHotTub.Location = New System.Drawing.Point(65, 147)
        Me.ckIndoorHotTub.Name = "ckIndoorHotTub"
        Me.ckIndoorHotTub.Properties.Caption = "Indoor Hot-tub"
        Me.ckIndoorHotTub.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckIndoorHotTub.Size = New System.Drawing.Size(195, 19)
        Me.ckIndoorHotTub.TabIndex = 4
        '
        'PictureEdit32
        '
        Me.PictureEdit32.EditValue = My.Resources.Resources.icoIndoorHotTub
        Me.PictureEdit32.Location = New System.Drawing.Point(9, 145)
        Me.PictureEdit32.Name = "PictureEdit32"
        Me.PictureEdit32.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit32.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit32.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit32.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit32.TabIndex = 129
        '
        'ckIndoorJacuzzi
        '
        Me.ckIndoorJacuzzi.EditValue = 0
        Me.ckIndoorJacuzzi.Location = New System.Drawing.Point(351, 148)
        Me.ckIndoorJacuzzi.Name = "ckIndoorJacuzzi"
        Me.ckIndoorJacuzzi.Properties.Caption = "Indoor Jacuzzi"
        Me.ckIndoorJacuzzi.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckIndoorJacuzzi.Size = New System.Drawing.Size(195, 19)
        Me.ckIndoorJacuzzi.TabIndex = 9
        '
        'PictureEdit31
        '
        Me.PictureEdit31.EditValue = My.Resources.Resources.icoOutdoorHotTub
        Me.PictureEdit31.Location = New System.Drawing.Point(9, 111)
        Me.PictureEdit31.Name = "PictureEdit31"
        Me.PictureEdit31.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit31.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit31.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit31.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit31.TabIndex = 127
        '
        'PictureEdit21
        '
        Me.PictureEdit21.EditValue = My.Resources.Resources.icoSouthFacingPool
        Me.PictureEdit21.Location = New System.Drawing.Point(301, 77)
        Me.PictureEdit21.Name = "PictureEdit21"
        Me.PictureEdit21.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit21.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit21.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit21.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit21.TabIndex = 124
        '
        'PictureEdit22
        '
        Me.PictureEdit22.EditValue = My.Resources.Resources.icoFreeSolarHeatedPool
        Me.PictureEdit22.Location = New System.Drawing.Point(301, 8)
        Me.PictureEdit22.Name = "PictureEdit22"
        Me.PictureEdit22.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit22.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit22.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit22.Size = New System.Drawing.Size(44, 28)
        Me.PictureEdit22.TabIndex = 125
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.PictureEdit23)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.ckWiredInternetAccess)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.ckWifi)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.PictureEdit10)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.ckInternet)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.PictureEdit9)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(575, 80)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'PictureEdit23
        '
        Me.PictureEdit23.EditValue = My.Resources.Resources.icoWiredInternetAccess
        Me.PictureEdit23.Location = New System.Drawing.Point(9, 46)
        Me.PictureEdit23.Name = "PictureEdit23"
        Me.PictureEdit23.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit23.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit23.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit23.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit23.TabIndex = 119
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.PictureEdit24)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.ckStroller)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.PictureEdit17)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.ckCrib)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.ckPacknPlay)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.PictureEdit19)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.ckHighChair)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.PictureEdit18)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(575, 82)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'PictureEdit24
        '
        Me.PictureEdit24.EditValue = My.Resources.Resources.icoPacknPlay
        Me.PictureEdit24.Location = New System.Drawing.Point(301, 7)
        Me.PictureEdit24.Name = "PictureEdit24"
        Me.PictureEdit24.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit24.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit24.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit24.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit24.TabIndex = 122
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Controls.Add(Me.PictureEdit59)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.ckUnderFloorHeating)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.PictureEdit30)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.PictureEdit27)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.PictureEdit25)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.PictureEdit26)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.ckAirCon)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.ckElectricFireplace)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.ckWoodBurningFireplace)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.ckGasFirePlace)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(575, 116)
        Me.NavBarGroupControlContainer5.TabIndex = 4
        '
        'PictureEdit59
        '
        Me.PictureEdit59.EditValue = My.Resources.Resources.icoUnderFloorHeating
        Me.PictureEdit59.Location = New System.Drawing.Point(9, 80)
        Me.PictureEdit59.Name = "PictureEdit59"
        Me.PictureEdit59.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit59.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit59.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit59.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit59.TabIndex = 132
        '
        'ckUnderFloorHeating
        '
        Me.ckUnderFloorHeating.Location = New System.Drawing.Point(65, 82)
        Me.ckUnderFloorHeating.Name = "ckUnderFloorHeating"
        Me.ckUnderFloorHeating.Properties.Caption = "Under Floor Heating"
        Me.ckUnderFloorHeating.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckUnderFloorHeating.Size = New System.Drawing.Size(195, 19)
        Me.ckUnderFloorHeating.TabIndex = 2
        '
        'PictureEdit30
        '
        Me.PictureEdit30.EditValue = My.Resources.Resources.icoAirCon
        Me.PictureEdit30.Location = New System.Drawing.Point(301, 45)
        Me.PictureEdit30.Name = "PictureEdit30"
        Me.PictureEdit30.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit30.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit30.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub
End Class
