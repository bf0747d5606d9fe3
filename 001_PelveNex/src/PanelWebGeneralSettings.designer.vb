Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.XtraScrollableControl1.Controls.Add(Me.HP_CustomMenu2_Label)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowCustomMenu1)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_CustomMenu1_Label)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowProperties_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowPropertiesMenu)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_QuoteBook_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowGalleryMenu)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_Overview_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowDetailsMenu)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_Contact_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_Details_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowOverviewMenu)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_OurServices_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_ShowTestimonialsMenu)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_Testimonials_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_Rates_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_Gallery_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_Availability_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl1.Controls.Add(Me.HP_HomePage_ButtonLabel)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 41)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(986, 752)
        Me.XtraScrollableControl1.TabIndex = 40
        '
        'HP_ShowAboutUsMenu
        '
        Me.HP_ShowAboutUsMenu.EditValue = 0
        Me.HP_ShowAboutUsMenu.Location = New System.Drawing.Point(151, 292)
        Me.HP_ShowAboutUsMenu.Name = "HP_ShowAboutUsMenu"
        Me.HP_ShowAboutUsMenu.Properties.Caption = "Visible"
        Me.HP_ShowAboutUsMenu.Properties.ValueChecked = -1
        Me.HP_ShowAboutUsMenu.Properties.ValueUnchecked = 0
        Me.HP_ShowAboutUsMenu.Size = New System.Drawing.Size(56, 19)
        Me.HP_ShowAboutUsMenu.TabIndex = 55
        '
        'pnlSEOMenus
        '
        Me.pnlSEOMenus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSEOMenus.Controls.Add(Me.HP_ShowSiteMapMenu)
        Me.pnlSEOMenus.Controls.Add(Me.HP_ShowBlogMenu)
        Me.pnlSEOMenus.Controls.Add(Me.LabelControl74)
        Me.pnlSEOMenus.Controls.Add(Me.HP_Blog_ButtonLabel)
        Me.pnlSEOMenus.Controls.Add(Me.HP_SiteMap_ButtonLabel)
        Me.pnlSEOMenus.Controls.Add(Me.LabelControl73)
        Me.pnlSEOMenus.Location = New System.Drawing.Point(9, 341)
        Me.pnlSEOMenus.Name = "pnlSEOMenus"
        Me.pnlSEOMenus.Size = New System.Drawing.Size(440, 52)
        Me.pnlSEOMenus.TabIndex = 54
        '
        'HP_ShowSiteMapMenu
        '
        Me.HP_ShowSiteMapMenu.Location = New System.Drawing.Point(142, 27)
        Me.HP_ShowSiteMapMenu.Name = "HP_ShowSiteMapMenu"
        Me.HP_ShowSiteMapMenu.Properties.Caption = "Visible?"
        Me.HP_ShowSiteMapMenu.Size = New System.Drawing.Size(71, 19)
        Me.HP_ShowSiteMapMenu.TabIndex = 55
        '
        'HP_ShowBlogMenu
        '
        Me.HP_ShowBlogMenu.Location = New System.Drawing.Point(142, 3)
        Me.HP_ShowBlogMenu.Name = "HP_ShowBlogMenu"
        Me.HP_ShowBlogMenu.Properties.Caption = "Visible?"
        Me.HP_ShowBlogMenu.Size = New System.Drawing.Size(71, 19)
        Me.HP_ShowBlogMenu.TabIndex = 54
        '
        'LabelControl74
        '
        Me.LabelControl74.Location = New System.Drawing.Point(8, 6)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl74.TabIndex = 52
        Me.LabelControl74.Text = "Blog"
        '
        'HP_Blog_ButtonLabel
        '
        Me.HP_Blog_ButtonLabel.Location = New System.Drawing.Point(292, 3)
        Me.HP_Blog_ButtonLabel.Name = "HP_Blog_ButtonLabel"
        Me.HP_Blog_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Blog_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Blog_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Blog_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Blog_ButtonLabel.TabIndex = 50
        '
        'HP_SiteMap_ButtonLabel
        '
        Me.HP_SiteMap_ButtonLabel.Location = New System.Drawing.Point(292, 29)
        Me.HP_SiteMap_ButtonLabel.Name = "HP_SiteMap_ButtonLabel"
        Me.HP_SiteMap_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_SiteMap_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_SiteMap_ButtonLabel.Properties.MaxLength = 25
        Me.HP_SiteMap_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_SiteMap_ButtonLabel.TabIndex = 51
        '
        'LabelControl73
        '
        Me.LabelControl73.Location = New System.Drawing.Point(8, 32)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl73.TabIndex = 53
        Me.LabelControl73.Text = "Site Map"
        '
        'ckCustomMenu3_OpenInNewWindow
        '
        Me.ckCustomMenu3_OpenInNewWindow.Location = New System.Drawing.Point(641, 263)
        Me.ckCustomMenu3_OpenInNewWindow.Name = "ckCustomMenu3_OpenInNewWindow"
        Me.ckCustomMenu3_OpenInNewWindow.Properties.Caption = "New Window?"
        Me.ckCustomMenu3_OpenInNewWindow.Size = New System.Drawing.Size(98, 19)
        Me.ckCustomMenu3_OpenInNewWindow.TabIndex = 47
        Me.ckCustomMenu3_OpenInNewWindow.ToolTip = "Click to make the page open in a new browser window"
        '
        'ckCustomMenu2_OpenInNewWindow
        '
        Me.ckCustomMenu2_OpenInNewWindow.Location = New System.Drawing.Point(641, 237)
        Me.ckCustomMenu2_OpenInNewWindow.Name = "ckCustomMenu2_OpenInNewWindow"
        Me.ckCustomMenu2_OpenInNewWindow.Properties.Caption = "New Window?"
        Me.ckCustomMenu2_OpenInNewWindow.Size = New System.Drawing.Size(98, 19)
        Me.ckCustomMenu2_OpenInNewWindow.TabIndex = 46
        Me.ckCustomMenu2_OpenInNewWindow.ToolTip = "Click to make the page open in a new browser window"
        '
        'ckCustomMenu1_OpenInNewWindow
        '
        Me.ckCustomMenu1_OpenInNewWindow.Location = New System.Drawing.Point(641, 211)
        Me.ckCustomMenu1_OpenInNewWindow.Name = "ckCustomMenu1_OpenInNewWindow"
        Me.ckCustomMenu1_OpenInNewWindow.Properties.Caption = "New Window?"
        Me.ckCustomMenu1_OpenInNewWindow.Size = New System.Drawing.Size(98, 19)
        Me.ckCustomMenu1_OpenInNewWindow.TabIndex = 45
        Me.ckCustomMenu1_OpenInNewWindow.ToolTip = "Click to make the page open in a new browser window"
        '
        'HP_CustomMenu3_Link
        '
        Me.HP_CustomMenu3_Link.Location = New System.Drawing.Point(464, 266)
        Me.HP_CustomMenu3_Link.Name = "HP_CustomMenu3_Link"
        Me.HP_CustomMenu3_Link.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HP_CustomMenu3_Link.Properties.MaxLength = 100
        Me.HP_CustomMenu3_Link.Size = New System.Drawing.Size(154, 20)
        Me.HP_CustomMenu3_Link.TabIndex = 24
        '
        'HP_CustomMenu2_Link
        '
        Me.HP_CustomMenu2_Link.Location = New System.Drawing.Point(464, 240)
        Me.HP_CustomMenu2_Link.Name = "HP_CustomMenu2_Link"
        Me.HP_CustomMenu2_Link.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HP_CustomMenu2_Link.Properties.MaxLength = 100
        Me.HP_CustomMenu2_Link.Size = New System.Drawing.Size(154, 20)
        Me.HP_CustomMenu2_Link.TabIndex = 23
        '
        'HP_CustomMenu1_Link
        '
        Me.HP_CustomMenu1_Link.Location = New System.Drawing.Point(464, 214)
        Me.HP_CustomMenu1_Link.Name = "HP_CustomMenu1_Link"
        Me.HP_CustomMenu1_Link.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HP_CustomMenu1_Link.Properties.MaxLength = 100
        Me.HP_CustomMenu1_Link.Size = New System.Drawing.Size(154, 20)
        Me.HP_CustomMenu1_Link.TabIndex = 22
        '
        'HP_ShowCustomMenu3
        '
        Me.HP_ShowCustomMenu3.EditValue = 0
        Me.HP_ShowCustomMenu3.Location = New System.Drawing.Point(151, 266)
        Me.HP_ShowCustomMenu3.Name = "HP_ShowCustomMenu3"
        Me.HP_ShowCustomMenu3.Properties.Caption = "Visible"
        Me.HP_ShowCustomMenu3.Properties.ValueChecked = -1
        Me.HP_ShowCustomMenu3.Properties.ValueUnchecked = 0
        Me.HP_ShowCustomMenu3.Size = New System.Drawing.Size(56, 19)
        Me.HP_ShowCustomMenu3.TabIndex = 7
        '
        'HP_CustomMenu3_Label
        '
        Me.HP_CustomMenu3_Label.Location = New System.Drawing.Point(301, 265)
        Me.HP_CustomMenu3_Label.Name = "HP_CustomMenu3_Label"
        Me.HP_CustomMenu3_Label.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_CustomMenu3_Label.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_CustomMenu3_Label.Properties.MaxLength = 25
        Me.HP_CustomMenu3_Label.Size = New System.Drawing.Size(137, 20)
        Me.HP_CustomMenu3_Label.TabIndex = 19
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(17, 269)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl19.TabIndex = 44
        Me.LabelControl19.Text = "Custom Menu 3"
        '
        'HP_ShowCustomMenu2
        '
        Me.HP_ShowCustomMenu2.EditValue = 0
        Me.HP_ShowCustomMenu2.Location = New System.Drawing.Point(151, 240)
        Me.HP_ShowCustomMenu2.Name = "HP_ShowCustomMenu2"
        Me.HP_ShowCustomMenu2.Properties.Caption = "Visible"
        Me.HP_ShowCustomMenu2.Properties.ValueChecked = -1
        Me.HP_ShowCustomMenu2.Properties.ValueUnchecked = 0
        Me.HP_ShowCustomMenu2.Size = New System.Drawing.Size(56, 19)
        Me.HP_ShowCustomMenu2.TabIndex = 6
        '
        'HP_CustomMenu2_Label
        '
        Me.HP_CustomMenu2_Label.Location = New System.Drawing.Point(301, 239)
        Me.HP_CustomMenu2_Label.Name = "HP_CustomMenu2_Label"
        Me.HP_CustomMenu2_Label.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_CustomMenu2_Label.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_CustomMenu2_Label.Properties.MaxLength = 25
        Me.HP_CustomMenu2_Label.Size = New System.Drawing.Size(137, 20)
        Me.HP_CustomMenu2_Label.TabIndex = 18
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(17, 243)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl18.TabIndex = 41
        Me.LabelControl18.Text = "Custom Menu 2"
        '
        'HP_ShowCustomMenu1
        '
        Me.HP_ShowCustomMenu1.EditValue = 0
        Me.HP_ShowCustomMenu1.Location = New System.Drawing.Point(151, 214)
        Me.HP_ShowCustomMenu1.Name = "HP_ShowCustomMenu1"
        Me.HP_ShowCustomMenu1.Properties.Caption = "Visible"
        Me.HP_ShowCustomMenu1.Properties.ValueChecked = -1
        Me.HP_ShowCustomMenu1.Properties.ValueUnchecked = 0
        Me.HP_ShowCustomMenu1.Size = New System.Drawing.Size(56, 19)
        Me.HP_ShowCustomMenu1.TabIndex = 5
        '
        'HP_CustomMenu1_Label
        '
        Me.HP_CustomMenu1_Label.Location = New System.Drawing.Point(301, 213)
        Me.HP_CustomMenu1_Label.Name = "HP_CustomMenu1_Label"
        Me.HP_CustomMenu1_Label.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_CustomMenu1_Label.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_CustomMenu1_Label.Properties.MaxLength = 25
        Me.HP_CustomMenu1_Label.Size = New System.Drawing.Size(137, 20)
        Me.HP_CustomMenu1_Label.TabIndex = 17
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(17, 217)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl16.TabIndex = 38
        Me.LabelControl16.Text = "Custom Menu 1"
        '
        'HP_ShowProperties_ButtonLabel
        '
        Me.HP_ShowProperties_ButtonLabel.Location = New System.Drawing.Point(301, 25)
        Me.HP_ShowProperties_ButtonLabel.Name = "HP_ShowProperties_ButtonLabel"
        Me.HP_ShowProperties_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_ShowProperties_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_ShowProperties_ButtonLabel.Properties.MaxLength = 25
        Me.HP_ShowProperties_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_ShowProperties_ButtonLabel.TabIndex = 9
        '
        'HP_ShowPropertiesMenu
        '
        Me.HP_ShowPropertiesMenu.EditValue = 0
        Me.HP_ShowPropertiesMenu.Location = New System.Drawing.Point(151, 26)
        Me.HP_ShowPropertiesMenu.Name = "HP_ShowPropertiesMenu"
        Me.HP_ShowPropertiesMenu.Properties.Caption = "Visible"
        Me.HP_ShowPropertiesMenu.Properties.ValueChecked = -1
        Me.HP_ShowPropertiesMenu.Properties.ValueUnchecked = 0
        Me.HP_ShowPropertiesMenu.Size = New System.Drawing.Size(76, 19)
        Me.HP_ShowPropertiesMenu.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(17, 29)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl15.TabIndex = 35
        Me.LabelControl15.Text = "Properties"
        '
        'HP_QuoteBook_ButtonLabel
        '
        Me.HP_QuoteBook_ButtonLabel.Location = New System.Drawing.Point(301, 141)
        Me.HP_QuoteBook_ButtonLabel.Name = "HP_QuoteBook_ButtonLabel"
        Me.HP_QuoteBook_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_QuoteBook_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_QuoteBook_ButtonLabel.Properties.MaxLength = 25
        Me.HP_QuoteBook_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_QuoteBook_ButtonLabel.TabIndex = 14
        '
        'HP_ShowGalleryMenu
        '
        Me.HP_ShowGalleryMenu.EditValue = -1
        Me.HP_ShowGalleryMenu.Location = New System.Drawing.Point(151, 96)
        Me.HP_ShowGalleryMenu.Name = "HP_ShowGalleryMenu"
        Me.HP_ShowGalleryMenu.Properties.Caption = "Visible"
        Me.HP_ShowGalleryMenu.Properties.ValueChecked = -1
        Me.HP_ShowGalleryMenu.Properties.ValueUnchecked = 0
        Me.HP_ShowGalleryMenu.Size = New System.Drawing.Size(71, 19)
        Me.HP_ShowGalleryMenu.TabIndex = 3
        '
        'HP_Overview_ButtonLabel
        '
        Me.HP_Overview_ButtonLabel.Location = New System.Drawing.Point(301, 49)
        Me.HP_Overview_ButtonLabel.Name = "HP_Overview_ButtonLabel"
        Me.HP_Overview_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Overview_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Overview_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Overview_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Overview_ButtonLabel.TabIndex = 10
        '
        'HP_ShowDetailsMenu
        '
        Me.HP_ShowDetailsMenu.EditValue = -1
        Me.HP_ShowDetailsMenu.Location = New System.Drawing.Point(151, 74)
        Me.HP_ShowDetailsMenu.Name = "HP_ShowDetailsMenu"
        Me.HP_ShowDetailsMenu.Properties.Caption = "Visible"
        Me.HP_ShowDetailsMenu.Properties.ValueChecked = -1
        Me.HP_ShowDetailsMenu.Properties.ValueUnchecked = 0
        Me.HP_ShowDetailsMenu.Size = New System.Drawing.Size(76, 19)
        Me.HP_ShowDetailsMenu.TabIndex = 2
        '
        'HP_Contact_ButtonLabel
        '
        Me.HP_Contact_ButtonLabel.Location = New System.Drawing.Point(301, 315)
        Me.HP_Contact_ButtonLabel.Name = "HP_Contact_ButtonLabel"
        Me.HP_Contact_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Contact_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Contact_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Contact_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Contact_ButtonLabel.TabIndex = 21
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(17, 319)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl11.TabIndex = 30
        Me.LabelControl11.Text = "Contact"
        '
        'HP_Details_ButtonLabel
        '
        Me.HP_Details_ButtonLabel.Location = New System.Drawing.Point(301, 72)
        Me.HP_Details_ButtonLabel.Name = "HP_Details_ButtonLabel"
        Me.HP_Details_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Details_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Details_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Details_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Details_ButtonLabel.TabIndex = 11
        '
        'HP_ShowOverviewMenu
        '
        Me.HP_ShowOverviewMenu.EditValue = -1
        Me.HP_ShowOverviewMenu.Location = New System.Drawing.Point(151, 50)
        Me.HP_ShowOverviewMenu.Name = "HP_ShowOverviewMenu"
        Me.HP_ShowOverviewMenu.Properties.Caption = "Visible"
        Me.HP_ShowOverviewMenu.Properties.ValueChecked = -1
        Me.HP_ShowOverviewMenu.Properties.ValueUnchecked = 0
        Me.HP_ShowOverviewMenu.Size = New System.Drawing.Size(76, 19)
        Me.HP_ShowOverviewMenu.TabIndex = 1
        '
        'HP_OurServices_ButtonLabel
        '
        Me.HP_OurServices_ButtonLabel.Location = New System.Drawing.Point(301, 291)
        Me.HP_OurServices_ButtonLabel.Name = "HP_OurServices_ButtonLabel"
        Me.HP_OurServices_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_OurServices_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_OurServices_ButtonLabel.Properties.MaxLength = 25
        Me.HP_OurServices_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_OurServices_ButtonLabel.TabIndex = 20
        '
        'HP_ShowTestimonialsMenu
        '
        Me.HP_ShowTestimonialsMenu.EditValue = -1
        Me.HP_ShowTestimonialsMenu.Location = New System.Drawing.Point(151, 190)
        Me.HP_ShowTestimonialsMenu.Name = "HP_ShowTestimonialsMenu"
        Me.HP_ShowTestimonialsMenu.Properties.Caption = "Visible"
        Me.HP_ShowTestimonialsMenu.Properties.ValueChecked = -1
        Me.HP_ShowTestimonialsMenu.Properties.ValueUnchecked = 0
        Me.HP_ShowTestimonialsMenu.Size = New System.Drawing.Size(76, 19)
        Me.HP_ShowTestimonialsMenu.TabIndex = 4
        '
        'HP_Testimonials_ButtonLabel
        '
        Me.HP_Testimonials_ButtonLabel.Location = New System.Drawing.Point(301, 189)
        Me.HP_Testimonials_ButtonLabel.Name = "HP_Testimonials_ButtonLabel"
        Me.HP_Testimonials_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Testimonials_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Testimonials_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Testimonials_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Testimonials_ButtonLabel.TabIndex = 16
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(17, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Home"
        '
        'HP_Rates_ButtonLabel
        '
        Me.HP_Rates_ButtonLabel.Location = New System.Drawing.Point(301, 165)
        Me.HP_Rates_ButtonLabel.Name = "HP_Rates_ButtonLabel"
        Me.HP_Rates_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Rates_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Rates_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Rates_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Rates_ButtonLabel.TabIndex = 15
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(17, 53)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl5.TabIndex = 24
        Me.LabelControl5.Text = "Overview"
        '
        'HP_Gallery_ButtonLabel
        '
        Me.HP_Gallery_ButtonLabel.Location = New System.Drawing.Point(301, 95)
        Me.HP_Gallery_ButtonLabel.Name = "HP_Gallery_ButtonLabel"
        Me.HP_Gallery_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Gallery_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Gallery_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Gallery_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Gallery_ButtonLabel.TabIndex = 12
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(17, 169)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl6.TabIndex = 25
        Me.LabelControl6.Text = "Rates"
        '
        'HP_Availability_ButtonLabel
        '
        Me.HP_Availability_ButtonLabel.Location = New System.Drawing.Point(301, 118)
        Me.HP_Availability_ButtonLabel.Name = "HP_Availability_ButtonLabel"
        Me.HP_Availability_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_Availability_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_Availability_ButtonLabel.Properties.MaxLength = 25
        Me.HP_Availability_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_Availability_ButtonLabel.TabIndex = 13
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(17, 76)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl7.TabIndex = 26
        Me.LabelControl7.Text = "Details"
        '
        'HP_HomePage_ButtonLabel
        '
        Me.HP_HomePage_ButtonLabel.Location = New System.Drawing.Point(301, 1)
        Me.HP_HomePage_ButtonLabel.Name = "HP_HomePage_ButtonLabel"
        Me.HP_HomePage_ButtonLabel.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_HomePage_ButtonLabel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_HomePage_ButtonLabel.Properties.MaxLength = 25
        Me.HP_HomePage_ButtonLabel.Size = New System.Drawing.Size(137, 20)
        Me.HP_HomePage_ButtonLabel.TabIndex = 8
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(17, 99)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "Gallery"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(17, 122)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl9.TabIndex = 28
        Me.LabelControl9.Text = "Availability"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(17, 295)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl13.TabIndex = 32
        Me.LabelControl13.Text = "About Us / Services"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(17, 145)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl10.TabIndex = 29
        Me.LabelControl10.Text = "Quote / Book"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(17, 193)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl12.TabIndex = 31
        Me.LabelControl12.Text = "Testimonials"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1211, 41)
        Me.PanelControl1.TabIndex = 41
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl20.Location = New System.Drawing.Point(501, 13)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl20.TabIndex = 40
        Me.LabelControl20.Text = "Custom Link"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 22
        Me.LabelControl3.Text = "Menu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Location = New System.Drawing.Point(105, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(155, 13)
        Me.LabelControl2.TabIndex = 20
        Me.LabelControl2.Text = "Visibility (where applicable)"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Location = New System.Drawing.Point(289, 13)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(165, 13)
        Me.LabelControl14.TabIndex = 39
        Me.LabelControl14.Text = "Text Label (blank for default)"
        '
        'File1
        '
        Me.File1.Filter = "Word Documents (*.doc)|*.doc|PDF Files (*.pdf)|*.pdf|All Files (*.*)|*.*"
        '
        'tabGeneralSettings
        '
        Me.tabGeneralSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGeneralSettings.Location = New System.Drawing.Point(0, 0)
        Me.tabGeneralSettings.Name = "tabGeneralSettings"
        Me.tabGeneralSettings.SelectedTabPage = Me.tbPropertySearchGrid
        Me.tabGeneralSettings.Size = New System.Drawing.Size(1216, 822)
        Me.tabGeneralSettings.TabIndex = 2
        Me.tabGeneralSettings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbPropertySearchGrid, Me.tbFeaturedProperties, Me.tbCurrencies, Me.tbTopMenuSettings, Me.tbAdvancedSettings})
        '
        'tbPropertySearchGrid
        '
        Me.tbPropertySearchGrid.Controls.Add(Me.XtraTabControl2)
        Me.tbPropertySearchGrid.Image = My.Resources.Resources.navEmailTemplate16
        Me.tbPropertySearchGrid.Name = "tbPropertySearchGrid"
        Me.tbPropertySearchGrid.Size = New System.Drawing.Size(1211, 793)
        Me.tbPropertySearchGrid.Text = "General"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage5
        Me.XtraTabControl2.Size = New System.Drawing.Size(941, 793)
        Me.XtraTabControl2.TabIndex = 67
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage5, Me.XtraTabPage6, Me.XtraTabPage7, Me.tbLogon})
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage5.Controls.Add(Me.radSearchGridKeyLocation)
        Me.XtraTabPage5.Controls.Add(Me.LabelControl59)
        Me.XtraTabPage5.Controls.Add(Me.HP_ShowGrid)
        Me.XtraTabPage5.Controls.Add(Me.HP_NumProperties)
        Me.XtraTabPage5.Controls.Add(Me.HP_ShowSelectedPropertyOnEveryPage)
        Me.XtraTabPage5.Controls.Add(Me.HP_ShowSearchBarOnEveryPage)
        Me.XtraTabPage5.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(936, 767)
        Me.XtraTabPage5.Text = "Property Search Grid"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(26, 25)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(365, 13)
        Me.LabelControl17.TabIndex = 7
        Me.LabelControl17.Text = "You will need to re-start your web browser for changes below to take affect"
        '
        'radSearchGridKeyLocation
        '
        Me.radSearchGridKeyLocation.Location = New System.Drawing.Point(26, 189)
        Me.radSearchGridKeyLocation.Name = "radSearchGridKeyLocation"
        Me.radSearchGridKeyLocation.Properties.Columns = 2
        Me.radSearchGridKeyLocation.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "None"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Above results"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Below results"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Above and below results")})
        Me.radSearchGridKeyLocation.Size = New System.Drawing.Size(291, 42)
        Me.radSearchGridKeyLocation.TabIndex = 6
        '
        'LabelControl59
        '
        Me.LabelControl59.Location = New System.Drawing.Point(26, 170)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl59.TabIndex = 5
        Me.LabelControl59.Text = "Search grid key (legend) position"
        '
        'HP_NumProperties
        '
        Me.HP_NumProperties.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.HP_NumProperties.Location = New System.Drawing.Point(360, 90)
        Me.HP_NumProperties.Name = "HP_NumProperties"
        Me.HP_NumProperties.Properties.Appearance.Options.UseTextOptions = True
        Me.HP_NumProperties.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HP_NumProperties.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.HP_NumProperties.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.HP_NumProperties.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.HP_NumProperties.Properties.MaxLength = 2
        Me.HP_NumProperties.Properties.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.HP_NumProperties.Properties.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.HP_NumProperties.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.HP_NumProperties.Size = New System.Drawing.Size(46, 20)
        Me.HP_NumProperties.TabIndex = 1
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.txtEmail_MailingListSignup)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl72)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl36)
        Me.XtraTabPage6.Controls.Add(Me.txtEnquiriesEmail)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(936, 765)
        Me.XtraTabPage6.Text = "Email Addresses"
        '
        'txtEmail_MailingListSignup
        '
        Me.txtEmail_MailingListSignup.Location = New System.Drawing.Point(14, 112)
        Me.txtEmail_MailingListSignup.Name = "txtEmail_MailingListSignup"
        Me.txtEmail_MailingListSignup.Properties.MaxLength = 75
        Me.txtEmail_MailingListSignup.Size = New System.Drawing.Size(413, 20)
        Me.txtEmail_MailingListSignup.TabIndex = 3
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl72.Location = New System.Drawing.Point(14, 76)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(413, 30)
        Me.LabelControl72.TabIndex = 2
        Me.LabelControl72.Text = "If guests can sign up to join your mailing list on your site, specify the email a" & _
            "ddress to send the information. If blank then will go to your main email address" & _
            "."
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl36.Location = New System.Drawing.Point(14, 14)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(413, 30)
        Me.LabelControl36.TabIndex = 0
        Me.LabelControl36.Text = "Website Enquiries Email Address ('Contact US' page). If blank then website enquir" & _
            "ies will be sent to your main email."
        '
        'txtEnquiriesEmail
        '
        Me.txtEnquiriesEmail.Location = New System.Drawing.Point(14, 50)
        Me.txtEnquiriesEmail.Name = "txtEnquiriesEmail"
        Me.txtEnquiriesEmail.Properties.MaxLength = 75
        Me.txtEnquiriesEmail.Size = New System.Drawing.Size(413, 20)
        Me.txtEnquiriesEmail.TabIndex = 1
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Controls.Add(Me.XtraScrollableControl2)
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Size = New System.Drawing.Size(936, 765)
        Me.XtraTabPage7.Text = "Online Booker"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.AllowTouchScroll = True
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControl15)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControl14)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControl13)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControl12)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControl11)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Left
    End Sub
    
End Class
