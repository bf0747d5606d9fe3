Partial Class PanelPropertyDetails
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        'PictureEdit55
        '
        Me.PictureEdit55.Location = New System.Drawing.Point(301, 117)
        Me.PictureEdit55.Name = "PictureEdit55"
        Me.PictureEdit55.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit55.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit55.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit55.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit55.TabIndex = 147
        '
        'PictureEdit54
        '
        Me.PictureEdit54.EditValue = My.Resources.Resources.icoResortAmenities
        Me.PictureEdit54.Location = New System.Drawing.Point(8, 265)
        Me.PictureEdit54.Name = "PictureEdit54"
        Me.PictureEdit54.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit54.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit54.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit54.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit54.TabIndex = 146
        '
        'PictureEdit53
        '
        Me.PictureEdit53.EditValue = My.Resources.Resources.icoFullKitchen
        Me.PictureEdit53.Location = New System.Drawing.Point(9, 227)
        Me.PictureEdit53.Name = "PictureEdit53"
        Me.PictureEdit53.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit53.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit53.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit53.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit53.TabIndex = 145
        '
        'PictureEdit52
        '
        Me.PictureEdit52.EditValue = My.Resources.Resources.icoMiniKitchen
        Me.PictureEdit52.Location = New System.Drawing.Point(9, 190)
        Me.PictureEdit52.Name = "PictureEdit52"
        Me.PictureEdit52.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit52.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit52.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit52.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit52.TabIndex = 144
        '
        'PictureEdit51
        '
        Me.PictureEdit51.EditValue = My.Resources.Resources.icoPartialKitchen
        Me.PictureEdit51.Location = New System.Drawing.Point(9, 117)
        Me.PictureEdit51.Name = "PictureEdit51"
        Me.PictureEdit51.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit51.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit51.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit51.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit51.TabIndex = 143
        '
        'ckUnitAmenities
        '
        Me.ckUnitAmenities.Location = New System.Drawing.Point(351, 233)
        Me.ckUnitAmenities.Name = "ckUnitAmenities"
        Me.ckUnitAmenities.Properties.Caption = "Unit Amenities"
        Me.ckUnitAmenities.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckUnitAmenities.Size = New System.Drawing.Size(195, 19)
        Me.ckUnitAmenities.TabIndex = 13
        '
        'ckResortAmenities
        '
        Me.ckResortAmenities.Location = New System.Drawing.Point(65, 267)
        Me.ckResortAmenities.Name = "ckResortAmenities"
        Me.ckResortAmenities.Properties.Caption = "Resort Amenities"
        Me.ckResortAmenities.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckResortAmenities.Size = New System.Drawing.Size(195, 19)
        Me.ckResortAmenities.TabIndex = 6
        '
        'ckLaundryOnSite
        '
        Me.ckLaundryOnSite.Location = New System.Drawing.Point(351, 195)
        Me.ckLaundryOnSite.Name = "ckLaundryOnSite"
        Me.ckLaundryOnSite.Properties.Caption = "Laundry On-site"
        Me.ckLaundryOnSite.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckLaundryOnSite.Size = New System.Drawing.Size(195, 19)
        Me.ckLaundryOnSite.TabIndex = 12
        '
        'ckLaundryInUnit
        '
        Me.ckLaundryInUnit.Location = New System.Drawing.Point(351, 157)
        Me.ckLaundryInUnit.Name = "ckLaundryInUnit"
        Me.ckLaundryInUnit.Properties.Caption = "Laundry in Unit"
        Me.ckLaundryInUnit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckLaundryInUnit.Size = New System.Drawing.Size(195, 19)
        Me.ckLaundryInUnit.TabIndex = 11
        '
        'ckMicrowave
        '
        Me.ckMicrowave.Location = New System.Drawing.Point(351, 119)
        Me.ckMicrowave.Name = "ckMicrowave"
        Me.ckMicrowave.Properties.Caption = "Microwave"
        Me.ckMicrowave.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckMicrowave.Size = New System.Drawing.Size(195, 19)
        Me.ckMicrowave.TabIndex = 10
        '
        'ckFullKitchen
        '
        Me.ckFullKitchen.Location = New System.Drawing.Point(65, 229)
        Me.ckFullKitchen.Name = "ckFullKitchen"
        Me.ckFullKitchen.Properties.Caption = "Full Kitchen"
        Me.ckFullKitchen.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckFullKitchen.Size = New System.Drawing.Size(195, 19)
        Me.ckFullKitchen.TabIndex = 5
        '
        'ckPartialKitchen
        '
        Me.ckPartialKitchen.Location = New System.Drawing.Point(65, 119)
        Me.ckPartialKitchen.Name = "ckPartialKitchen"
        Me.ckPartialKitchen.Properties.Caption = "Partial Kitchen"
        Me.ckPartialKitchen.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPartialKitchen.Size = New System.Drawing.Size(195, 19)
        Me.ckPartialKitchen.TabIndex = 3
        '
        'ckMiniKitchen
        '
        Me.ckMiniKitchen.Location = New System.Drawing.Point(65, 191)
        Me.ckMiniKitchen.Name = "ckMiniKitchen"
        Me.ckMiniKitchen.Properties.Caption = "Mini Kitchen"
        Me.ckMiniKitchen.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckMiniKitchen.Size = New System.Drawing.Size(195, 19)
        Me.ckMiniKitchen.TabIndex = 4
        '
        'PictureEdit47
        '
        Me.PictureEdit47.EditValue = My.Resources.Resources.icoRockingChairs
        Me.PictureEdit47.Location = New System.Drawing.Point(301, 79)
        Me.PictureEdit47.Name = "PictureEdit47"
        Me.PictureEdit47.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit47.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit47.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit47.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit47.TabIndex = 134
        '
        'ckRockingChairs
        '
        Me.ckRockingChairs.Location = New System.Drawing.Point(351, 81)
        Me.ckRockingChairs.Name = "ckRockingChairs"
        Me.ckRockingChairs.Properties.Caption = "Rocking Chairs"
        Me.ckRockingChairs.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckRockingChairs.Size = New System.Drawing.Size(195, 19)
        Me.ckRockingChairs.TabIndex = 9
        '
        'PictureEdit46
        '
        Me.PictureEdit46.EditValue = My.Resources.Resources.icoPavedParking
        Me.PictureEdit46.Location = New System.Drawing.Point(301, 45)
        Me.PictureEdit46.Name = "PictureEdit46"
        Me.PictureEdit46.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit46.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit46.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit46.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit46.TabIndex = 132
        '
        'PictureEdit29
        '
        Me.PictureEdit29.EditValue = My.Resources.Resources.icoFreeCalls
        Me.PictureEdit29.Location = New System.Drawing.Point(301, 10)
        Me.PictureEdit29.Name = "PictureEdit29"
        Me.PictureEdit29.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit29.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit29.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit29.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit29.TabIndex = 126
        '
        'ckPavedParking
        '
        Me.ckPavedParking.Location = New System.Drawing.Point(351, 47)
        Me.ckPavedParking.Name = "ckPavedParking"
        Me.ckPavedParking.Properties.Caption = "Paved Parking"
        Me.ckPavedParking.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckPavedParking.Size = New System.Drawing.Size(195, 19)
        Me.ckPavedParking.TabIndex = 8
        '
        'ckGrill
        '
        Me.ckGrill.Location = New System.Drawing.Point(65, 46)
        Me.ckGrill.Name = "ckGrill"
        Me.ckGrill.Properties.Caption = "Grill"
        Me.ckGrill.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckGrill.Size = New System.Drawing.Size(195, 19)
        Me.ckGrill.TabIndex = 1
        '
        'PictureEdit45
        '
        Me.PictureEdit45.EditValue = My.Resources.Resources.icoHairDryer
        Me.PictureEdit45.Location = New System.Drawing.Point(9, 79)
        Me.PictureEdit45.Name = "PictureEdit45"
        Me.PictureEdit45.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit45.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit45.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit45.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit45.TabIndex = 130
        '
        'PictureEdit44
        '
        Me.PictureEdit44.EditValue = My.Resources.Resources.icoGrill
        Me.PictureEdit44.Location = New System.Drawing.Point(9, 43)
        Me.PictureEdit44.Name = "PictureEdit44"
        Me.PictureEdit44.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit44.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit44.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit44.Size = New System.Drawing.Size(44, 25)
        Me.PictureEdit44.TabIndex = 128
        '
        'ckHairDryer
        '
        Me.ckHairDryer.Location = New System.Drawing.Point(65, 81)
        Me.ckHairDryer.Name = "ckHairDryer"
        Me.ckHairDryer.Properties.Caption = "Hair Dryer(s)"
        Me.ckHairDryer.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckHairDryer.Size = New System.Drawing.Size(195, 19)
        Me.ckHairDryer.TabIndex = 2
        '
        'navPool
        '
        Me.navPool.Caption = "Pool / Spa"
        Me.navPool.ControlContainer = Me.NavBarGroupControlContainer2
        Me.navPool.GroupClientHeight = 184
        Me.navPool.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navPool.LargeImage = My.Resources.Resources.icoPoolLarge
        Me.navPool.Name = "navPool"
        '
        'navFacilities
        '
        Me.navFacilities.Caption = "General Facilites"
        Me.navFacilities.ControlContainer = Me.NavBarGroupControlContainer9
        Me.navFacilities.GroupClientHeight = 374
        Me.navFacilities.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navFacilities.LargeImage = My.Resources.Resources.Grill
        Me.navFacilities.Name = "navFacilities"
        '
        'navInternet
        '
        Me.navInternet.Caption = "Internet"
        Me.navInternet.ControlContainer = Me.NavBarGroupControlContainer3
        Me.navInternet.GroupClientHeight = 81
        Me.navInternet.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navInternet.LargeImage = My.Resources.Resources.icoInternetLarge
        Me.navInternet.Name = "navInternet"
        '
        'navKids
        '
        Me.navKids.Caption = "Child Features"
        Me.navKids.ControlContainer = Me.NavBarGroupControlContainer4
        Me.navKids.GroupClientHeight = 83
        Me.navKids.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navKids.LargeImage = My.Resources.Resources.icoStrollerLarge
        Me.navKids.Name = "navKids"
        '
        'navHeatingCooling
        '
        Me.navHeatingCooling.Caption = "Heating / Cooling"
        Me.navHeatingCooling.ControlContainer = Me.NavBarGroupControlContainer5
        Me.navHeatingCooling.GroupClientHeight = 117
        Me.navHeatingCooling.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navHeatingCooling.LargeImage = My.Resources.Resources.icoGasFireplaceLarge
        Me.navHeatingCooling.Name = "navHeatingCooling"
        '
        'navView
        '
        Me.navView.Caption = "View / Location"
        Me.navView.ControlContainer = Me.NavBarGroupControlContainer6
        Me.navView.GroupClientHeight = 112
        Me.navView.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navView.LargeImage = My.Resources.Resources.icoViewLarge
        Me.navView.Name = "navView"
        '
        'navActivities
        '
        Me.navActivities.Caption = "Activities / Things to Do"
        Me.navActivities.ControlContainer = Me.NavBarGroupControlContainer7
        Me.navActivities.GroupClientHeight = 325
        Me.navActivities.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navActivities.LargeImage = My.Resources.Resources.icoActivitiesLarge
        Me.navActivities.Name = "navActivities"
        '
        'navOtherFeatures
        '
        Me.navOtherFeatures.Caption = "Other Features"
        Me.navOtherFeatures.ControlContainer = Me.NavBarGroupControlContainer8
        Me.navOtherFeatures.GroupClientHeight = 80
        Me.navOtherFeatures.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navOtherFeatures.LargeImage = My.Resources.Resources.icoOtherLarge
        Me.navOtherFeatures.Name = "navOtherFeatures"
        '
        'PanelPropertyDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Name = "PanelPropertyDetails"
        Me.Size = New System.Drawing.Size(1571, 893)
        CType(Me.PictureEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGasFree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGamesRoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSpa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPool.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBeds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSPropertyClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWifi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckInternet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPetsAllowed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWaterView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckConservationView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCommunalPool.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCommunalGym.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGolfIncluded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGolfView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStroller.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHighChair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCrib.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBBQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckElectricFireplace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWoodBurningFireplace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWiredInternetAccess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSouthFacingPool.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrivacyFence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPacknPlay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGasFirePlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFreeSolarHeatedPool.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFreeCalls.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.PerformLayout()
        CType(Me.txtFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit65.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckExtraBed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSofaBed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTwinBeds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFullBeds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbQueenBeds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKingBeds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        CType(Me.PictureEdit49.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrivatePoolHeatable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOutDoorHotTub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPoolAccess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIndoorHotTub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIndoorJacuzzi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.PictureEdit23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        CType(Me.PictureEdit24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        CType(Me.PictureEdit59.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUnderFloorHeating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAirCon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer6.ResumeLayout(False)
        CType(Me.PictureEdit72.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit71.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSideView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOceanFront.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit60.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSeaView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer7.ResumeLayout(False)
        CType(Me.PictureEdit63.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit62.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit61.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTennisCourts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTableTennis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckClubHouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFishing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit48.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDVDPlayer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCDPlayer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTVInEveryBedroom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBigScreenTV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckVCR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckVideoGames.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPoolTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFoosballTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAirHockeyTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer8.ResumeLayout(False)
        CType(Me.PictureEdit64.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBeachOnSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer9.ResumeLayout(False)
        CType(Me.PictureEdit70.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit69.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit68.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit67.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWheelChairAccessible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMotorCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckElevator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit66.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDishwasher.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit58.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit57.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit56.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit55.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit54.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit52.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUnitAmenities.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckResortAmenities.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckLaundryOnSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckLaundryInUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMicrowave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFullKitchen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPartialKitchen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMiniKitchen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit47.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRockingChairs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPavedParking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGrill.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHairDryer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
