Partial Class PanelPropertyDetails
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'PictureEdit30
        '
        Me.PictureEdit30.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit30.TabIndex = 130
        '
        'PictureEdit27
        '
        Me.PictureEdit27.EditValue = My.Resources.Resources.icoGasFireplace
        Me.PictureEdit27.Location = New System.Drawing.Point(301, 8)
        Me.PictureEdit27.Name = "PictureEdit27"
        Me.PictureEdit27.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit27.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit27.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit27.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit27.TabIndex = 129
        '
        'PictureEdit25
        '
        Me.PictureEdit25.EditValue = My.Resources.Resources.icoElectricFireplace
        Me.PictureEdit25.Location = New System.Drawing.Point(9, 8)
        Me.PictureEdit25.Name = "PictureEdit25"
        Me.PictureEdit25.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit25.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit25.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit25.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit25.TabIndex = 127
        '
        'PictureEdit26
        '
        Me.PictureEdit26.EditValue = My.Resources.Resources.icoWoodBurningFireplace
        Me.PictureEdit26.Location = New System.Drawing.Point(9, 45)
        Me.PictureEdit26.Name = "PictureEdit26"
        Me.PictureEdit26.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit26.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit26.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit26.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit26.TabIndex = 128
        '
        'ckAirCon
        '
        Me.ckAirCon.Location = New System.Drawing.Point(351, 47)
        Me.ckAirCon.Name = "ckAirCon"
        Me.ckAirCon.Properties.Caption = "Air Conditioning"
        Me.ckAirCon.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAirCon.Size = New System.Drawing.Size(195, 19)
        Me.ckAirCon.TabIndex = 4
        '
        'NavBarGroupControlContainer6
        '
        Me.NavBarGroupControlContainer6.Controls.Add(Me.PictureEdit72)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.PictureEdit71)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.ckSideView)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.ckOceanFront)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.PictureEdit60)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.ckSeaView)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.ckConservationView)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.ckWaterView)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.PictureEdit11)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.PictureEdit12)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.ckGolfView)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.PictureEdit16)
        Me.NavBarGroupControlContainer6.Name = "NavBarGroupControlContainer6"
        Me.NavBarGroupControlContainer6.Size = New System.Drawing.Size(575, 111)
        Me.NavBarGroupControlContainer6.TabIndex = 5
        '
        'PictureEdit72
        '
        Me.PictureEdit72.EditValue = My.Resources.Resources.OceanFront
        Me.PictureEdit72.Location = New System.Drawing.Point(307, 41)
        Me.PictureEdit72.Name = "PictureEdit72"
        Me.PictureEdit72.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit72.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit72.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit72.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        Me.PictureEdit72.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit72.Size = New System.Drawing.Size(32, 28)
        Me.PictureEdit72.TabIndex = 163
        '
        'PictureEdit71
        '
        Me.PictureEdit71.EditValue = My.Resources.Resources.SideView
        Me.PictureEdit71.Location = New System.Drawing.Point(15, 74)
        Me.PictureEdit71.Name = "PictureEdit71"
        Me.PictureEdit71.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit71.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit71.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit71.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        Me.PictureEdit71.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit71.Size = New System.Drawing.Size(32, 28)
        Me.PictureEdit71.TabIndex = 162
        '
        'ckSideView
        '
        Me.ckSideView.EditValue = 0
        Me.ckSideView.Location = New System.Drawing.Point(65, 78)
        Me.ckSideView.Name = "ckSideView"
        Me.ckSideView.Properties.Caption = "Ocean Side View"
        Me.ckSideView.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSideView.Size = New System.Drawing.Size(195, 19)
        Me.ckSideView.TabIndex = 130
        '
        'ckOceanFront
        '
        Me.ckOceanFront.Location = New System.Drawing.Point(351, 43)
        Me.ckOceanFront.Name = "ckOceanFront"
        Me.ckOceanFront.Properties.Caption = "Ocean Front"
        Me.ckOceanFront.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOceanFront.Size = New System.Drawing.Size(195, 19)
        Me.ckOceanFront.TabIndex = 128
        '
        'PictureEdit60
        '
        Me.PictureEdit60.EditValue = My.Resources.Resources.icoSeaView
        Me.PictureEdit60.Location = New System.Drawing.Point(301, 77)
        Me.PictureEdit60.Name = "PictureEdit60"
        Me.PictureEdit60.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit60.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit60.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit60.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit60.TabIndex = 127
        '
        'ckSeaView
        '
        Me.ckSeaView.Location = New System.Drawing.Point(351, 78)
        Me.ckSeaView.Name = "ckSeaView"
        Me.ckSeaView.Properties.Caption = "Sea / Ocean View"
        Me.ckSeaView.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSeaView.Size = New System.Drawing.Size(195, 19)
        Me.ckSeaView.TabIndex = 3
        '
        'NavBarGroupControlContainer7
        '
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit63)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit62)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit61)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckTennisCourts)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckTableTennis)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckClubHouse)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckFishing)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit48)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckDVDPlayer)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit43)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckCDPlayer)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit42)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckTVInEveryBedroom)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit41)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckBigScreenTV)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit40)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckVCR)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit39)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckVideoGames)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit38)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckPoolTable)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit37)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckFoosballTable)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit36)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckAirHockeyTable)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit35)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckGamesRoom)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit6)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckCommunalGym)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit14)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.ckGolfIncluded)
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PictureEdit15)
        Me.NavBarGroupControlContainer7.Name = "NavBarGroupControlContainer7"
        Me.NavBarGroupControlContainer7.Size = New System.Drawing.Size(575, 324)
        Me.NavBarGroupControlContainer7.TabIndex = 6
        '
        'PictureEdit63
        '
        Me.PictureEdit63.EditValue = My.Resources.Resources.icoTennisCourts
        Me.PictureEdit63.Location = New System.Drawing.Point(301, 270)
        Me.PictureEdit63.Name = "PictureEdit63"
        Me.PictureEdit63.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit63.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit63.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit63.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit63.TabIndex = 130
        '
        'PictureEdit62
        '
        Me.PictureEdit62.EditValue = My.Resources.Resources.icoClubhouse
        Me.PictureEdit62.Location = New System.Drawing.Point(301, 235)
        Me.PictureEdit62.Name = "PictureEdit62"
        Me.PictureEdit62.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit62.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit62.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit62.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit62.TabIndex = 129
        '
        'PictureEdit61
        '
        Me.PictureEdit61.EditValue = My.Resources.Resources.icoTableTennis
        Me.PictureEdit61.Location = New System.Drawing.Point(8, 270)
        Me.PictureEdit61.Name = "PictureEdit61"
        Me.PictureEdit61.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit61.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit61.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit61.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit61.TabIndex = 128
        '
        'ckTennisCourts
        '
        Me.ckTennisCourts.Location = New System.Drawing.Point(351, 272)
        Me.ckTennisCourts.Name = "ckTennisCourts"
        Me.ckTennisCourts.Properties.Caption = "TennisCourts"
        Me.ckTennisCourts.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckTennisCourts.Size = New System.Drawing.Size(195, 19)
        Me.ckTennisCourts.TabIndex = 15
        '
        'ckTableTennis
        '
        Me.ckTableTennis.Location = New System.Drawing.Point(65, 272)
        Me.ckTableTennis.Name = "ckTableTennis"
        Me.ckTableTennis.Properties.Caption = "Table Tennis"
        Me.ckTableTennis.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckTableTennis.Size = New System.Drawing.Size(195, 19)
        Me.ckTableTennis.TabIndex = 7
        '
        'ckClubHouse
        '
        Me.ckClubHouse.Location = New System.Drawing.Point(351, 233)
        Me.ckClubHouse.Name = "ckClubHouse"
        Me.ckClubHouse.Properties.Caption = "Club House"
        Me.ckClubHouse.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckClubHouse.Size = New System.Drawing.Size(195, 19)
        Me.ckClubHouse.TabIndex = 14
        '
        'ckFishing
        '
        Me.ckFishing.Location = New System.Drawing.Point(351, 196)
        Me.ckFishing.Name = "ckFishing"
        Me.ckFishing.Properties.Caption = "Fishing"
        Me.ckFishing.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckFishing.Size = New System.Drawing.Size(195, 19)
        Me.ckFishing.TabIndex = 13
        '
        'PictureEdit48
        '
        Me.PictureEdit48.EditValue = My.Resources.Resources.icoFishing
        Me.PictureEdit48.Location = New System.Drawing.Point(301, 194)
        Me.PictureEdit48.Name = "PictureEdit48"
        Me.PictureEdit48.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit48.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit48.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit48.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit48.TabIndex = 124
        '
        'ckDVDPlayer
        '
        Me.ckDVDPlayer.Location = New System.Drawing.Point(351, 160)
        Me.ckDVDPlayer.Name = "ckDVDPlayer"
        Me.ckDVDPlayer.Properties.Caption = "DVD / Blue ray Player"
        Me.ckDVDPlayer.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckDVDPlayer.Size = New System.Drawing.Size(195, 19)
        Me.ckDVDPlayer.TabIndex = 12
        '
        'PictureEdit43
        '
        Me.PictureEdit43.EditValue = My.Resources.Resources.icoDVDPlayer
        Me.PictureEdit43.Location = New System.Drawing.Point(301, 158)
        Me.PictureEdit43.Name = "PictureEdit43"
        Me.PictureEdit43.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit43.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit43.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit43.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit43.TabIndex = 122
        '
        'ckCDPlayer
        '
        Me.ckCDPlayer.Location = New System.Drawing.Point(351, 121)
        Me.ckCDPlayer.Name = "ckCDPlayer"
        Me.ckCDPlayer.Properties.Caption = "CD Player"
        Me.ckCDPlayer.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCDPlayer.Size = New System.Drawing.Size(195, 19)
        Me.ckCDPlayer.TabIndex = 11
        '
        'PictureEdit42
        '
        Me.PictureEdit42.EditValue = My.Resources.Resources.icoCDPlayer
        Me.PictureEdit42.Location = New System.Drawing.Point(301, 119)
        Me.PictureEdit42.Name = "PictureEdit42"
        Me.PictureEdit42.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit42.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit42.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit42.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit42.TabIndex = 120
        '
        'ckTVInEveryBedroom
        '
        Me.ckTVInEveryBedroom.Location = New System.Drawing.Point(351, 82)
        Me.ckTVInEveryBedroom.Name = "ckTVInEveryBedroom"
        Me.ckTVInEveryBedroom.Properties.Caption = "TV in Every Bedroom"
        Me.ckTVInEveryBedroom.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckTVInEveryBedroom.Size = New System.Drawing.Size(195, 19)
        Me.ckTVInEveryBedroom.TabIndex = 10
        '
        'PictureEdit41
        '
        Me.PictureEdit41.EditValue = My.Resources.Resources.icoTVInEveryBedroom
        Me.PictureEdit41.Location = New System.Drawing.Point(301, 80)
        Me.PictureEdit41.Name = "PictureEdit41"
        Me.PictureEdit41.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit41.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit41.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit41.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit41.TabIndex = 118
        '
        'ckBigScreenTV
        '
        Me.ckBigScreenTV.Location = New System.Drawing.Point(351, 46)
        Me.ckBigScreenTV.Name = "ckBigScreenTV"
        Me.ckBigScreenTV.Properties.Caption = "Big Screen TV"
        Me.ckBigScreenTV.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckBigScreenTV.Size = New System.Drawing.Size(195, 19)
        Me.ckBigScreenTV.TabIndex = 9
        '
        'PictureEdit40
        '
        Me.PictureEdit40.EditValue = My.Resources.Resources.icoBigScreenTV
        Me.PictureEdit40.Location = New System.Drawing.Point(301, 44)
        Me.PictureEdit40.Name = "PictureEdit40"
        Me.PictureEdit40.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit40.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit40.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit40.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit40.TabIndex = 116
        '
        'ckVCR
        '
        Me.ckVCR.Location = New System.Drawing.Point(65, 236)
        Me.ckVCR.Name = "ckVCR"
        Me.ckVCR.Properties.Caption = "VCR"
        Me.ckVCR.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckVCR.Size = New System.Drawing.Size(195, 19)
        Me.ckVCR.TabIndex = 6
        '
        'PictureEdit39
        '
        Me.PictureEdit39.EditValue = My.Resources.Resources.icoVCR
        Me.PictureEdit39.Location = New System.Drawing.Point(9, 235)
        Me.PictureEdit39.Name = "PictureEdit39"
        Me.PictureEdit39.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit39.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit39.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit39.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit39.TabIndex = 114
        '
        'ckVideoGames
        '
        Me.ckVideoGames.Location = New System.Drawing.Point(65, 196)
        Me.ckVideoGames.Name = "ckVideoGames"
        Me.ckVideoGames.Properties.Caption = "Video Games"
        Me.ckVideoGames.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckVideoGames.Size = New System.Drawing.Size(195, 19)
        Me.ckVideoGames.TabIndex = 5
        '
        'PictureEdit38
        '
        Me.PictureEdit38.EditValue = My.Resources.Resources.icoVideoGames
        Me.PictureEdit38.Location = New System.Drawing.Point(9, 195)
        Me.PictureEdit38.Name = "PictureEdit38"
        Me.PictureEdit38.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit38.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit38.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit38.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit38.TabIndex = 112
        '
        'ckPoolTable
        '
        Me.ckPoolTable.Location = New System.Drawing.Point(65, 160)
        Me.ckPoolTable.Name = "ckPoolTable"
        Me.ckPoolTable.Properties.Caption = "Pool Table"
        Me.ckPoolTable.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPoolTable.Size = New System.Drawing.Size(195, 19)
        Me.ckPoolTable.TabIndex = 4
        '
        'PictureEdit37
        '
        Me.PictureEdit37.EditValue = My.Resources.Resources.icoPoolTable
        Me.PictureEdit37.Location = New System.Drawing.Point(9, 159)
        Me.PictureEdit37.Name = "PictureEdit37"
        Me.PictureEdit37.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit37.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit37.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit37.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit37.TabIndex = 110
        '
        'ckFoosballTable
        '
        Me.ckFoosballTable.Location = New System.Drawing.Point(65, 121)
        Me.ckFoosballTable.Name = "ckFoosballTable"
        Me.ckFoosballTable.Properties.Caption = "Foosball Table"
        Me.ckFoosballTable.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckFoosballTable.Size = New System.Drawing.Size(195, 19)
        Me.ckFoosballTable.TabIndex = 3
        '
        'PictureEdit36
        '
        Me.PictureEdit36.EditValue = My.Resources.Resources.icoFoosballTable
        Me.PictureEdit36.Location = New System.Drawing.Point(9, 120)
        Me.PictureEdit36.Name = "PictureEdit36"
        Me.PictureEdit36.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit36.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit36.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit36.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit36.TabIndex = 108
        '
        'ckAirHockeyTable
        '
        Me.ckAirHockeyTable.Location = New System.Drawing.Point(65, 82)
        Me.ckAirHockeyTable.Name = "ckAirHockeyTable"
        Me.ckAirHockeyTable.Properties.Caption = "Air Hockey Table"
        Me.ckAirHockeyTable.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAirHockeyTable.Size = New System.Drawing.Size(195, 19)
        Me.ckAirHockeyTable.TabIndex = 2
        '
        'PictureEdit35
        '
        Me.PictureEdit35.EditValue = My.Resources.Resources.icoAitHockeyTable
        Me.PictureEdit35.Location = New System.Drawing.Point(9, 81)
        Me.PictureEdit35.Name = "PictureEdit35"
        Me.PictureEdit35.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit35.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit35.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit35.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit35.TabIndex = 106
        '
        'NavBarGroupControlContainer8
        '
        Me.NavBarGroupControlContainer8.Controls.Add(Me.PictureEdit64)
        Me.NavBarGroupControlContainer8.Controls.Add(Me.ckBeachOnSite)
        Me.NavBarGroupControlContainer8.Controls.Add(Me.PictureEdit28)
        Me.NavBarGroupControlContainer8.Controls.Add(Me.ckPrivacyFence)
        Me.NavBarGroupControlContainer8.Controls.Add(Me.PictureEdit7)
        Me.NavBarGroupControlContainer8.Controls.Add(Me.ckPetsAllowed)
        Me.NavBarGroupControlContainer8.Controls.Add(Me.PictureEdit8)
        Me.NavBarGroupControlContainer8.Controls.Add(Me.ckGasFree)
        Me.NavBarGroupControlContainer8.Name = "NavBarGroupControlContainer8"
        Me.NavBarGroupControlContainer8.Size = New System.Drawing.Size(575, 79)
        Me.NavBarGroupControlContainer8.TabIndex = 7
        '
        'PictureEdit64
        '
        Me.PictureEdit64.EditValue = My.Resources.Resources.icoBeachOnSite
        Me.PictureEdit64.Location = New System.Drawing.Point(301, 45)
        Me.PictureEdit64.Name = "PictureEdit64"
        Me.PictureEdit64.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit64.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit64.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit64.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit64.TabIndex = 136
        '
        'ckBeachOnSite
        '
        Me.ckBeachOnSite.Location = New System.Drawing.Point(351, 47)
        Me.ckBeachOnSite.Name = "ckBeachOnSite"
        Me.ckBeachOnSite.Properties.Caption = "Beach On Site"
        Me.ckBeachOnSite.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckBeachOnSite.Size = New System.Drawing.Size(195, 19)
        Me.ckBeachOnSite.TabIndex = 3
        '
        'PictureEdit28
        '
        Me.PictureEdit28.EditValue = My.Resources.Resources.icoPrivacyFence
        Me.PictureEdit28.Location = New System.Drawing.Point(301, 8)
        Me.PictureEdit28.Name = "PictureEdit28"
        Me.PictureEdit28.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit28.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit28.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit28.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit28.TabIndex = 125
        '
        'NavBarGroupControlContainer9
        '
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit70)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit69)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit68)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit67)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckWheelChairAccessible)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckMotorCycle)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckElevator)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckDock)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit66)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckDishwasher)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit58)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit57)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit56)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit55)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit54)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit53)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit52)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit51)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckUnitAmenities)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckResortAmenities)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckLaundryOnSite)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckLaundryInUnit)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckMicrowave)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckFullKitchen)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckPartialKitchen)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckMiniKitchen)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckFreeCalls)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit47)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckBBQ)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckRockingChairs)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit20)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit46)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit29)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckPavedParking)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckGrill)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit45)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.PictureEdit44)
        Me.NavBarGroupControlContainer9.Controls.Add(Me.ckHairDryer)
        Me.NavBarGroupControlContainer9.Name = "NavBarGroupControlContainer9"
        Me.NavBarGroupControlContainer9.Size = New System.Drawing.Size(575, 373)
        Me.NavBarGroupControlContainer9.TabIndex = 8
        '
        'PictureEdit70
        '
        Me.PictureEdit70.EditValue = My.Resources.Resources.MotorCycle
        Me.PictureEdit70.Location = New System.Drawing.Point(307, 299)
        Me.PictureEdit70.Name = "PictureEdit70"
        Me.PictureEdit70.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit70.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit70.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit70.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        Me.PictureEdit70.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit70.Size = New System.Drawing.Size(32, 28)
        Me.PictureEdit70.TabIndex = 163
        '
        'PictureEdit69
        '
        Me.PictureEdit69.EditValue = My.Resources.Resources.Dock
        Me.PictureEdit69.Location = New System.Drawing.Point(307, 265)
        Me.PictureEdit69.Name = "PictureEdit69"
        Me.PictureEdit69.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit69.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit69.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit69.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        Me.PictureEdit69.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit69.Size = New System.Drawing.Size(32, 28)
        Me.PictureEdit69.TabIndex = 162
        '
        'PictureEdit68
        '
        Me.PictureEdit68.EditValue = My.Resources.Resources.WheelChairAccessible
        Me.PictureEdit68.Location = New System.Drawing.Point(15, 333)
        Me.PictureEdit68.Name = "PictureEdit68"
        Me.PictureEdit68.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit68.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit68.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit68.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        Me.PictureEdit68.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit68.Size = New System.Drawing.Size(32, 28)
        Me.PictureEdit68.TabIndex = 161
        '
        'PictureEdit67
        '
        Me.PictureEdit67.EditValue = My.Resources.Resources.Elevator
        Me.PictureEdit67.Location = New System.Drawing.Point(15, 299)
        Me.PictureEdit67.Name = "PictureEdit67"
        Me.PictureEdit67.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit67.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit67.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit67.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        Me.PictureEdit67.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit67.Size = New System.Drawing.Size(32, 28)
        Me.PictureEdit67.TabIndex = 160
        '
        'ckWheelChairAccessible
        '
        Me.ckWheelChairAccessible.Location = New System.Drawing.Point(65, 334)
        Me.ckWheelChairAccessible.Name = "ckWheelChairAccessible"
        Me.ckWheelChairAccessible.Properties.Caption = "Wheel Chair Accessible"
        Me.ckWheelChairAccessible.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckWheelChairAccessible.Size = New System.Drawing.Size(195, 19)
        Me.ckWheelChairAccessible.TabIndex = 159
        '
        'ckMotorCycle
        '
        Me.ckMotorCycle.Location = New System.Drawing.Point(351, 301)
        Me.ckMotorCycle.Name = "ckMotorCycle"
        Me.ckMotorCycle.Properties.Caption = "Motor Cycle"
        Me.ckMotorCycle.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckMotorCycle.Size = New System.Drawing.Size(195, 19)
        Me.ckMotorCycle.TabIndex = 157
        '
        'ckElevator
        '
        Me.ckElevator.Location = New System.Drawing.Point(65, 301)
        Me.ckElevator.Name = "ckElevator"
        Me.ckElevator.Properties.Caption = "Elevator"
        Me.ckElevator.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckElevator.Size = New System.Drawing.Size(195, 19)
        Me.ckElevator.TabIndex = 155
        '
        'ckDock
        '
        Me.ckDock.Location = New System.Drawing.Point(351, 267)
        Me.ckDock.Name = "ckDock"
        Me.ckDock.Properties.Caption = "Dock"
        Me.ckDock.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckDock.Size = New System.Drawing.Size(195, 19)
        Me.ckDock.TabIndex = 153
        '
        'PictureEdit66
        '
        Me.PictureEdit66.EditValue = My.Resources.Resources.Dishwasher
        Me.PictureEdit66.Location = New System.Drawing.Point(15, 153)
        Me.PictureEdit66.Name = "PictureEdit66"
        Me.PictureEdit66.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit66.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit66.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit66.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
        Me.PictureEdit66.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit66.Size = New System.Drawing.Size(32, 28)
        Me.PictureEdit66.TabIndex = 152
        '
        'ckDishwasher
        '
        Me.ckDishwasher.Location = New System.Drawing.Point(65, 154)
        Me.ckDishwasher.Name = "ckDishwasher"
        Me.ckDishwasher.Properties.Caption = "Dishwasher"
        Me.ckDishwasher.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckDishwasher.Size = New System.Drawing.Size(195, 19)
        Me.ckDishwasher.TabIndex = 151
        '
        'PictureEdit58
        '
        Me.PictureEdit58.EditValue = My.Resources.Resources.icoUnitAmenities
        Me.PictureEdit58.Location = New System.Drawing.Point(301, 231)
        Me.PictureEdit58.Name = "PictureEdit58"
        Me.PictureEdit58.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit58.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit58.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit58.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit58.TabIndex = 150
        '
        'PictureEdit57
        '
        Me.PictureEdit57.EditValue = My.Resources.Resources.icoLaundryOnSite
        Me.PictureEdit57.Location = New System.Drawing.Point(301, 193)
        Me.PictureEdit57.Name = "PictureEdit57"
        Me.PictureEdit57.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit57.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit57.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit57.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit57.TabIndex = 149
        '
        'PictureEdit56
        '
        Me.PictureEdit56.EditValue = My.Resources.Resources.icoLaundryInUnit
        Me.PictureEdit56.Location = New System.Drawing.Point(301, 156)
        Me.PictureEdit56.Name = "PictureEdit56"
        Me.PictureEdit56.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit56.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit56.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit56.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit56.TabIndex = 148
        '
        'PictureEdit55
        '
        Me.PictureEdit55.EditValue = My.Resources.Resources.icoMicrowave
    End Sub
End Class
