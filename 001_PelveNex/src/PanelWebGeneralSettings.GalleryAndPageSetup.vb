Partial Public Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.tbGallery.Size = New System.Drawing.Size(1206, 764)
        Me.tbGallery.Text = "Gallery"
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.colGalleryImageBGColor)
        Me.GroupControl10.Controls.Add(Me.LabelControl115)
        Me.GroupControl10.Controls.Add(Me.radGalleryNavigationDirection)
        Me.GroupControl10.Controls.Add(Me.LabelControl110)
        Me.GroupControl10.Controls.Add(Me.radGalleryAnimationType)
        Me.GroupControl10.Controls.Add(Me.LabelControl105)
        Me.GroupControl10.Location = New System.Drawing.Point(28, 220)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(233, 195)
        Me.GroupControl10.TabIndex = 4
        Me.GroupControl10.Text = "Image Settings"
        '
        'colGalleryImageBGColor
        '
        Me.colGalleryImageBGColor.EditValue = System.Drawing.Color.Black
        Me.colGalleryImageBGColor.Location = New System.Drawing.Point(112, 162)
        Me.colGalleryImageBGColor.Name = "colGalleryImageBGColor"
        Me.colGalleryImageBGColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colGalleryImageBGColor.Properties.StoreColorAsInteger = True
        Me.colGalleryImageBGColor.Size = New System.Drawing.Size(101, 20)
        Me.colGalleryImageBGColor.TabIndex = 8
        '
        'LabelControl115
        '
        Me.LabelControl115.Location = New System.Drawing.Point(14, 165)
        Me.LabelControl115.Name = "LabelControl115"
        Me.LabelControl115.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl115.TabIndex = 9
        Me.LabelControl115.Text = "Background Color"
        '
        'radGalleryNavigationDirection
        '
        Me.radGalleryNavigationDirection.EditValue = 0
        Me.radGalleryNavigationDirection.Location = New System.Drawing.Point(129, 106)
        Me.radGalleryNavigationDirection.Name = "radGalleryNavigationDirection"
        Me.radGalleryNavigationDirection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Horizontal"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Vertical")})
        Me.radGalleryNavigationDirection.Size = New System.Drawing.Size(84, 50)
        Me.radGalleryNavigationDirection.TabIndex = 0
        '
        'LabelControl110
        '
        Me.LabelControl110.Location = New System.Drawing.Point(14, 106)
        Me.LabelControl110.Name = "LabelControl110"
        Me.LabelControl110.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl110.TabIndex = 7
        Me.LabelControl110.Text = "Navigation Direction"
        '
        'radGalleryAnimationType
        '
        Me.radGalleryAnimationType.EditValue = 0
        Me.radGalleryAnimationType.Location = New System.Drawing.Point(129, 33)
        Me.radGalleryAnimationType.Name = "radGalleryAnimationType"
        Me.radGalleryAnimationType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Slide"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Fade"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "None")})
        Me.radGalleryAnimationType.Size = New System.Drawing.Size(84, 67)
        Me.radGalleryAnimationType.TabIndex = 2
        '
        'LabelControl105
        '
        Me.LabelControl105.Location = New System.Drawing.Point(14, 33)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl105.TabIndex = 5
        Me.LabelControl105.Text = "Animation Type"
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.ckGalleryShowNavBar)
        Me.GroupControl9.Controls.Add(Me.radGalleryNavBarShowMode)
        Me.GroupControl9.Controls.Add(Me.LabelControl114)
        Me.GroupControl9.Controls.Add(Me.radGalleryNavBarPosition)
        Me.GroupControl9.Controls.Add(Me.LabelControl113)
        Me.GroupControl9.Controls.Add(Me.radGalleryNavBarMode)
        Me.GroupControl9.Controls.Add(Me.LabelControl112)
        Me.GroupControl9.Controls.Add(Me.txtGalleryNavBarSpacing)
        Me.GroupControl9.Controls.Add(Me.LabelControl111)
        Me.GroupControl9.Location = New System.Drawing.Point(267, 26)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(224, 389)
        Me.GroupControl9.TabIndex = 3
        Me.GroupControl9.Text = "Navigation Bar"
        '
        'ckGalleryShowNavBar
        '
        Me.ckGalleryShowNavBar.EditValue = True
        Me.ckGalleryShowNavBar.Location = New System.Drawing.Point(15, 32)
        Me.ckGalleryShowNavBar.Name = "ckGalleryShowNavBar"
        Me.ckGalleryShowNavBar.Properties.Caption = "Show Navigation Bar?"
        Me.ckGalleryShowNavBar.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckGalleryShowNavBar.Size = New System.Drawing.Size(191, 19)
        Me.ckGalleryShowNavBar.TabIndex = 0
        '
        'radGalleryNavBarShowMode
        '
        Me.radGalleryNavBarShowMode.EditValue = 2
        Me.radGalleryNavBarShowMode.Location = New System.Drawing.Point(15, 261)
        Me.radGalleryNavBarShowMode.Name = "radGalleryNavBarShowMode"
        Me.radGalleryNavBarShowMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "None"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Faded"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Mouse over"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Always")})
        Me.radGalleryNavBarShowMode.Size = New System.Drawing.Size(191, 52)
        Me.radGalleryNavBarShowMode.TabIndex = 2
        '
        'LabelControl114
        '
        Me.LabelControl114.Location = New System.Drawing.Point(15, 242)
        Me.LabelControl114.Name = "LabelControl114"
        Me.LabelControl114.Size = New System.Drawing.Size(139, 13)
        Me.LabelControl114.TabIndex = 12
        Me.LabelControl114.Text = "Thumbnail Navigation Arrows"
        '
        'radGalleryNavBarPosition
        '
        Me.radGalleryNavBarPosition.EditValue = 0
        Me.radGalleryNavBarPosition.Location = New System.Drawing.Point(15, 128)
        Me.radGalleryNavBarPosition.Name = "radGalleryNavBarPosition"
        Me.radGalleryNavBarPosition.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Top"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Bottom"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Left"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Right")})
        Me.radGalleryNavBarPosition.Size = New System.Drawing.Size(81, 89)
        Me.radGalleryNavBarPosition.TabIndex = 5
        '
        'LabelControl113
        '
        Me.LabelControl113.Location = New System.Drawing.Point(15, 109)
        Me.LabelControl113.Name = "LabelControl113"
        Me.LabelControl113.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl113.TabIndex = 10
        Me.LabelControl113.Text = "Position"
        '
        'radGalleryNavBarMode
        '
        Me.radGalleryNavBarMode.EditValue = 0
        Me.radGalleryNavBarMode.Location = New System.Drawing.Point(122, 128)
        Me.radGalleryNavBarMode.Name = "radGalleryNavBarMode"
        Me.radGalleryNavBarMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Thumbnails"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Dots")})
        Me.radGalleryNavBarMode.Size = New System.Drawing.Size(84, 50)
        Me.radGalleryNavBarMode.TabIndex = 7
        '
        'LabelControl112
        '
        Me.LabelControl112.Location = New System.Drawing.Point(122, 109)
        Me.LabelControl112.Name = "LabelControl112"
        Me.LabelControl112.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl112.TabIndex = 5
        Me.LabelControl112.Text = "Display"
        '
        'txtGalleryNavBarSpacing
        '
        Me.txtGalleryNavBarSpacing.EditValue = 5
        Me.txtGalleryNavBarSpacing.Location = New System.Drawing.Point(141, 71)
        Me.txtGalleryNavBarSpacing.Name = "txtGalleryNavBarSpacing"
        Me.txtGalleryNavBarSpacing.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGalleryNavBarSpacing.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtGalleryNavBarSpacing.Properties.Mask.EditMask = "n0"
        Me.txtGalleryNavBarSpacing.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGalleryNavBarSpacing.Size = New System.Drawing.Size(65, 20)
        Me.txtGalleryNavBarSpacing.TabIndex = 1
        '
        'LabelControl111
        '
        Me.LabelControl111.Location = New System.Drawing.Point(15, 74)
        Me.LabelControl111.Name = "LabelControl111"
        Me.LabelControl111.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl111.TabIndex = 2
        Me.LabelControl111.Text = "Thumbnail Spacing (px)"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.colGalleryBorderColor)
        Me.GroupControl8.Controls.Add(Me.LabelControl109)
        Me.GroupControl8.Controls.Add(Me.txtGalleryBorderWidth)
        Me.GroupControl8.Controls.Add(Me.LabelControl108)
        Me.GroupControl8.Location = New System.Drawing.Point(28, 123)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(233, 91)
        Me.GroupControl8.TabIndex = 2
        Me.GroupControl8.Text = "Border"
        '
        'colGalleryBorderColor
        '
        Me.colGalleryBorderColor.EditValue = System.Drawing.Color.Black
        Me.colGalleryBorderColor.Location = New System.Drawing.Point(91, 58)
        Me.colGalleryBorderColor.Name = "colGalleryBorderColor"
        Me.colGalleryBorderColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colGalleryBorderColor.Properties.StoreColorAsInteger = True
        Me.colGalleryBorderColor.Size = New System.Drawing.Size(101, 20)
        Me.colGalleryBorderColor.TabIndex = 1
        '
        'LabelControl109
        '
        Me.LabelControl109.Location = New System.Drawing.Point(19, 61)
        Me.LabelControl109.Name = "LabelControl109"
        Me.LabelControl109.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl109.TabIndex = 5
        Me.LabelControl109.Text = "Color"
        '
        'txtGalleryBorderWidth
        '
        Me.txtGalleryBorderWidth.EditValue = 0
        Me.txtGalleryBorderWidth.Location = New System.Drawing.Point(91, 32)
        Me.txtGalleryBorderWidth.Name = "txtGalleryBorderWidth"
        Me.txtGalleryBorderWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGalleryBorderWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtGalleryBorderWidth.Properties.Mask.EditMask = "n0"
        Me.txtGalleryBorderWidth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGalleryBorderWidth.Size = New System.Drawing.Size(51, 20)
        Me.txtGalleryBorderWidth.TabIndex = 0
        '
        'LabelControl108
        '
        Me.LabelControl108.Location = New System.Drawing.Point(19, 35)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl108.TabIndex = 2
        Me.LabelControl108.Text = "Width (px)"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.txtGalleryHeight)
        Me.GroupControl7.Controls.Add(Me.txtGalleryWidth)
        Me.GroupControl7.Controls.Add(Me.LabelControl107)
        Me.GroupControl7.Controls.Add(Me.LabelControl106)
        Me.GroupControl7.Location = New System.Drawing.Point(28, 26)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(233, 91)
        Me.GroupControl7.TabIndex = 1
        Me.GroupControl7.Text = "General"
        '
        'txtGalleryHeight
        '
        Me.txtGalleryHeight.EditValue = 480
        Me.txtGalleryHeight.Location = New System.Drawing.Point(91, 58)
        Me.txtGalleryHeight.Name = "txtGalleryHeight"
        Me.txtGalleryHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGalleryHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtGalleryHeight.Properties.Mask.EditMask = "n0"
        Me.txtGalleryHeight.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGalleryHeight.Size = New System.Drawing.Size(65, 20)
        Me.txtGalleryHeight.TabIndex = 1
        '
        'txtGalleryWidth
        '
        Me.txtGalleryWidth.EditValue = 640
        Me.txtGalleryWidth.Location = New System.Drawing.Point(91, 32)
        Me.txtGalleryWidth.Name = "txtGalleryWidth"
        Me.txtGalleryWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGalleryWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtGalleryWidth.Properties.Mask.EditMask = "n0"
        Me.txtGalleryWidth.Properties.Mask.IgnoreMaskBlank = False
        Me.txtGalleryWidth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGalleryWidth.Properties.Mask.SaveLiteral = False
        Me.txtGalleryWidth.Size = New System.Drawing.Size(65, 20)
        Me.txtGalleryWidth.TabIndex = 0
        '
        'LabelControl107
        '
        Me.LabelControl107.Location = New System.Drawing.Point(16, 61)
        Me.LabelControl107.Name = "LabelControl107"
        Me.LabelControl107.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl107.TabIndex = 2
        Me.LabelControl107.Text = "Height (px)"
        '
        'LabelControl106
        '
        Me.LabelControl106.Location = New System.Drawing.Point(16, 35)
        Me.LabelControl106.Name = "LabelControl106"
        Me.LabelControl106.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl106.TabIndex = 1
        Me.LabelControl106.Text = "Width (px)"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "Position"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ShowCaption = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Property"
        Me.GridColumn6.FieldName = "PropertyName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'LabelControl128
        '
        Me.LabelControl128.Location = New System.Drawing.Point(14, 35)
        Me.LabelControl128.Name = "LabelControl128"
        Me.LabelControl128.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl128.TabIndex = 47
        Me.LabelControl128.Text = "Default Min Price"
        '
        'LabelControl129
        '
        Me.LabelControl129.Location = New System.Drawing.Point(14, 61)
        Me.LabelControl129.Name = "LabelControl129"
        Me.LabelControl129.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl129.TabIndex = 48
        Me.LabelControl129.Text = "Default Max Price"
        '
        'txtFilterDefaultMinPrice
        '
        Me.txtFilterDefaultMinPrice.EditValue = 0
        Me.txtFilterDefaultMinPrice.Location = New System.Drawing.Point(107, 32)
        Me.txtFilterDefaultMinPrice.Name = "txtFilterDefaultMinPrice"
        Me.txtFilterDefaultMinPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFilterDefaultMinPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtFilterDefaultMinPrice.Properties.Mask.EditMask = "[0-9]+"
        Me.txtFilterDefaultMinPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtFilterDefaultMinPrice.Properties.Mask.ShowPlaceHolders = False
        Me.txtFilterDefaultMinPrice.Size = New System.Drawing.Size(63, 20)
        Me.txtFilterDefaultMinPrice.TabIndex = 49
        '
        'txtFilterDefaultMaxPrice
        '
        Me.txtFilterDefaultMaxPrice.EditValue = 0
        Me.txtFilterDefaultMaxPrice.Location = New System.Drawing.Point(107, 58)
        Me.txtFilterDefaultMaxPrice.Name = "txtFilterDefaultMaxPrice"
        Me.txtFilterDefaultMaxPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFilterDefaultMaxPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtFilterDefaultMaxPrice.Size = New System.Drawing.Size(63, 20)
        Me.txtFilterDefaultMaxPrice.TabIndex = 50
        '
        'GroupControl16
        '
        Me.GroupControl16.Controls.Add(Me.LabelControl128)
        Me.GroupControl16.Controls.Add(Me.txtFilterDefaultMaxPrice)
        Me.GroupControl16.Controls.Add(Me.LabelControl129)
        Me.GroupControl16.Controls.Add(Me.txtFilterDefaultMinPrice)
        Me.GroupControl16.Location = New System.Drawing.Point(177, 322)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(203, 91)
        Me.GroupControl16.TabIndex = 51
        Me.GroupControl16.Text = "Price filter settings"
        '
        'GroupControl17
        '
        Me.GroupControl17.Controls.Add(Me.radHP_PropertyChooserVisibility)
        Me.GroupControl17.Location = New System.Drawing.Point(4, 322)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(167, 91)
        Me.GroupControl17.TabIndex = 52
        Me.GroupControl17.Text = "Property chooser visibility"
        '
        'GroupControl18
        '
        Me.GroupControl18.Controls.Add(Me.radMenuLocation)
        Me.GroupControl18.Controls.Add(Me.ckShowPoolHeatOnDatePicker)
        Me.GroupControl18.Controls.Add(Me.ckTopMenuOnTop)
        Me.GroupControl18.Controls.Add(Me.ckHideAllTopHeaders)
        Me.GroupControl18.Location = New System.Drawing.Point(4, 180)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(229, 137)
        Me.GroupControl18.TabIndex = 53
        Me.GroupControl18.Text = "Menu Location"
        '
        'GroupControl19
        '
        Me.GroupControl19.Controls.Add(Me.radDatePickerLocation)
        Me.GroupControl19.Location = New System.Drawing.Point(239, 180)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(141, 137)
        Me.GroupControl19.TabIndex = 54
        Me.GroupControl19.Text = "Date picker location"
        '
        'GroupControl20
        '
        Me.GroupControl20.Controls.Add(Me.LabelControl21)
        Me.GroupControl20.Controls.Add(Me.txtContentWidthWarning)
        Me.GroupControl20.Controls.Add(Me.LabelControl27)
        Me.GroupControl20.Controls.Add(Me.txtMainContentWidth)
        Me.GroupControl20.Controls.Add(Me.LabelControl23)
        Me.GroupControl20.Controls.Add(Me.txtRightPaddingWidth)
        Me.GroupControl20.Controls.Add(Me.LabelControl26)
        Me.GroupControl20.Controls.Add(Me.txtLeftPaddingWidth)
        Me.GroupControl20.Controls.Add(Me.txtPageWidth)
        Me.GroupControl20.Controls.Add(Me.LabelControl22)
        Me.GroupControl20.Controls.Add(Me.txtLeftColumnWidth)
        Me.GroupControl20.Location = New System.Drawing.Point(4, 10)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(376, 164)
        Me.GroupControl20.TabIndex = 55
        Me.GroupControl20.Text = "Page settings"
        '
        'GroupControl21
        '
        Me.GroupControl21.Controls.Add(Me.LabelControl28)
        Me.GroupControl21.Controls.Add(Me.txtHP_MenuItemHeight)
        Me.GroupControl21.Controls.Add(Me.colHP_MenuItemTextColorNormal)
        Me.GroupControl21.Controls.Add(Me.LabelControl29)
        Me.GroupControl21.Controls.Add(Me.colHP_MenuItemTextColorHover)
        Me.GroupControl21.Controls.Add(Me.LabelControl30)
        Me.GroupControl21.Controls.Add(Me.LabelControl94)
        Me.GroupControl21.Controls.Add(Me.colHP_MenuItemTextColorSelected)
        Me.GroupControl21.Controls.Add(Me.colHP_HeaderBGColor)
        Me.GroupControl21.Controls.Add(Me.LabelControl31)
        Me.GroupControl21.Controls.Add(Me.txtHP_TopSpacerHeight)
        Me.GroupControl21.Controls.Add(Me.LabelControl32)
        Me.GroupControl21.Controls.Add(Me.LabelControl93)
        Me.GroupControl21.Controls.Add(Me.txtHP_MenuRowBGHeight)
        Me.GroupControl21.Controls.Add(Me.LabelControl90)
        Me.GroupControl21.Controls.Add(Me.colHP_PageBorderColor)
        Me.GroupControl21.Controls.Add(Me.colHP_SelectedPropertyBarBGColor)
        Me.GroupControl21.Controls.Add(Me.LabelControl33)
        Me.GroupControl21.Controls.Add(Me.LabelControl91)
        Me.GroupControl21.Controls.Add(Me.LabelControl34)
        Me.GroupControl21.Controls.Add(Me.colHP_InnerPageBGColor)
        Me.GroupControl21.Controls.Add(Me.cmbPageBorderWidth)
        Me.GroupControl21.Controls.Add(Me.LabelControl92)
        Me.GroupControl21.Controls.Add(Me.LabelControl35)
        Me.GroupControl21.Controls.Add(Me.colHP_MainPageBGColor)
        Me.GroupControl21.Location = New System.Drawing.Point(386, 10)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(298, 403)
        Me.GroupControl21.TabIndex = 56
        Me.GroupControl21.Text = "Menu settings"
        '
        'PanelWebGeneralSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabGeneralSettings)
        Me.Name = "PanelWebGeneralSettings"
        Me.Size = New System.Drawing.Size(1216, 822)
        CType(Me.HP_ShowSelectedPropertyOnEveryPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowSearchBarOnEveryPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowGrid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.HP_ShowAboutUsMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSEOMenus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSEOMenus.ResumeLayout(False)
        Me.pnlSEOMenus.PerformLayout()
        CType(Me.HP_ShowSiteMapMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowBlogMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Blog_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_SiteMap_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCustomMenu3_OpenInNewWindow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCustomMenu2_OpenInNewWindow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCustomMenu1_OpenInNewWindow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_CustomMenu3_Link.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_CustomMenu2_Link.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_CustomMenu1_Link.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowCustomMenu3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_CustomMenu3_Label.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowCustomMenu2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_CustomMenu2_Label.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowCustomMenu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_CustomMenu1_Label.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowProperties_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowPropertiesMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_QuoteBook_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowGalleryMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Overview_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowDetailsMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Contact_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Details_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowOverviewMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_OurServices_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_ShowTestimonialsMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Testimonials_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Rates_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Gallery_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_Availability_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_HomePage_ButtonLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.tabGeneralSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGeneralSettings.ResumeLayout(False)
        Me.tbPropertySearchGrid.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage5.ResumeLayout(False)
        Me.XtraTabPage5.PerformLayout()
        CType(Me.radSearchGridKeyLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HP_NumProperties.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.txtEmail_MailingListSignup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnquiriesEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage7.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        Me.GroupControl15.PerformLayout()
        CType(Me.ckOnlineBookerPayByCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnlineBookerPayByCCPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPayByCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPayByCheck.ResumeLayout(False)
        Me.pnlPayByCheck.PerformLayout()
        CType(Me.txtOnlineBookerPayByCardText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnlineBookerPayByCheckText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnlineBookerPayByCheckConfirmationText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl14.ResumeLayout(False)
        CType(Me.ckOnlineBookerOverridePaymentText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDefaultPaymentText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDefaultPaymentText.ResumeLayout(False)
        Me.pnlDefaultPaymentText.PerformLayout()
        CType(Me.txtOnlineBookerOverridePaymentTextGuestBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        CType(Me.ckOnlineBookerOverrideGuestEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlEmailTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEmailTemplate.ResumeLayout(False)
        Me.pnlEmailTemplate.PerformLayout()
        CType(Me.gleOnlineBookerOverrideGuestEmailTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        CType(Me.txtPaypalEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        CType(Me.ckOnlineBookerShowCouponCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnlineBookerRequirementsUserText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbLogon.ResumeLayout(False)
        CType(Me.pnlUsername, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUsername.ResumeLayout(False)
        Me.pnlUsername.PerformLayout()
        CType(Me.txtWebsitePassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsiteUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRequireLogonToWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFeaturedProperties.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.txtFeaturedPropertyHTML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.gleFeaturedProperty2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleFeaturedProperty3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleFeaturedProperty4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleFeaturedProperty5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleFeaturedProperty6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleFeaturedProperty1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbCurrencies.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.ckHP_ShowCurrencyDropdown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridExchangeRates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSExchangeRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewExchangeRates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCurrencies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.tbTopMenuSettings.ResumeLayout(False)
        Me.tbAdvancedSettings.ResumeLayout(False)
    End Sub
End Class
