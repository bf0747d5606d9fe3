Partial Class PanelWebGeneralSettings : Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWebGeneralSettings))
        '
        'colHP_MenuItemTextColorSelected
        '
        Me.colHP_MenuItemTextColorSelected.Name = "colHP_MenuItemTextColorSelected"
        Me.colHP_MenuItemTextColorSelected.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_MenuItemTextColorSelected.Properties.StoreColorAsInteger = True
        Me.colHP_MenuItemTextColorSelected.Size = New System.Drawing.Size(131, 20)
        Me.colHP_MenuItemTextColorSelected.TabIndex = 23
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(9, 53)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl26.TabIndex = 10
        Me.LabelControl26.Text = "Left Padding Width"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(18, 274)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl30.TabIndex = 22
        Me.LabelControl30.Text = "Menu hover text"
        '
        'txtRightPaddingWidth
        '
        Me.txtRightPaddingWidth.Location = New System.Drawing.Point(114, 104)
        Me.txtRightPaddingWidth.Name = "txtRightPaddingWidth"
        Me.txtRightPaddingWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRightPaddingWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRightPaddingWidth.Size = New System.Drawing.Size(63, 20)
        Me.txtRightPaddingWidth.TabIndex = 13
        '
        'colHP_MenuItemTextColorHover
        '
        Me.colHP_MenuItemTextColorHover.EditValue = System.Drawing.Color.Empty
        Me.colHP_MenuItemTextColorHover.Location = New System.Drawing.Point(154, 271)
        Me.colHP_MenuItemTextColorHover.Name = "colHP_MenuItemTextColorHover"
        Me.colHP_MenuItemTextColorHover.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_MenuItemTextColorHover.Properties.StoreColorAsInteger = True
        Me.colHP_MenuItemTextColorHover.Size = New System.Drawing.Size(131, 20)
        Me.colHP_MenuItemTextColorHover.TabIndex = 21
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(9, 107)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl23.TabIndex = 12
        Me.LabelControl23.Text = "Right Padding Width"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(18, 248)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl29.TabIndex = 20
        Me.LabelControl29.Text = "Menu normal text"
        '
        'txtMainContentWidth
        '
        Me.txtMainContentWidth.Location = New System.Drawing.Point(114, 134)
        Me.txtMainContentWidth.Name = "txtMainContentWidth"
        Me.txtMainContentWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMainContentWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMainContentWidth.Properties.ReadOnly = True
        Me.txtMainContentWidth.Size = New System.Drawing.Size(63, 20)
        Me.txtMainContentWidth.TabIndex = 15
        '
        'colHP_MenuItemTextColorNormal
        '
        Me.colHP_MenuItemTextColorNormal.EditValue = System.Drawing.Color.Empty
        Me.colHP_MenuItemTextColorNormal.Location = New System.Drawing.Point(154, 245)
        Me.colHP_MenuItemTextColorNormal.Name = "colHP_MenuItemTextColorNormal"
        Me.colHP_MenuItemTextColorNormal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.colHP_MenuItemTextColorNormal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_MenuItemTextColorNormal.Properties.StoreColorAsInteger = True
        Me.colHP_MenuItemTextColorNormal.Size = New System.Drawing.Size(131, 20)
        Me.colHP_MenuItemTextColorNormal.TabIndex = 19
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(9, 137)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl27.TabIndex = 14
        Me.LabelControl27.Text = "Main Content Width"
        '
        'txtHP_MenuItemHeight
        '
        Me.txtHP_MenuItemHeight.Location = New System.Drawing.Point(178, 27)
        Me.txtHP_MenuItemHeight.Name = "txtHP_MenuItemHeight"
        Me.txtHP_MenuItemHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHP_MenuItemHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHP_MenuItemHeight.Size = New System.Drawing.Size(63, 20)
        Me.txtHP_MenuItemHeight.TabIndex = 18
        '
        'txtContentWidthWarning
        '
        Me.txtContentWidthWarning.AllowHtmlString = True
        Me.txtContentWidthWarning.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.txtContentWidthWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.txtContentWidthWarning.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.txtContentWidthWarning.Location = New System.Drawing.Point(209, 25)
        Me.txtContentWidthWarning.Name = "txtContentWidthWarning"
        Me.txtContentWidthWarning.Size = New System.Drawing.Size(123, 126)
        Me.txtContentWidthWarning.TabIndex = 16
        Me.txtContentWidthWarning.Text = "The main content width is the Page Width minus the custom columns defined to the " &
    "left.<br><br>The Main Content Width must always be 800px or wider."
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(18, 30)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(148, 13)
        Me.LabelControl28.TabIndex = 17
        Me.LabelControl28.Text = "Menu item height (Default=24)"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.tabLeftColumnHTML)
        Me.XtraTabPage4.Image = Global.PelveNex.My.Resources.Resources.navSavedEnquiries16px
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1206, 764)
        Me.XtraTabPage4.Text = "HTML"
        '
        'tabLeftColumnHTML
        '
        Me.tabLeftColumnHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabLeftColumnHTML.Location = New System.Drawing.Point(0, 0)
        Me.tabLeftColumnHTML.Name = "tabLeftColumnHTML"
        Me.tabLeftColumnHTML.SelectedTabPage = Me.XtraTabPage1
        Me.tabLeftColumnHTML.Size = New System.Drawing.Size(1206, 764)
        Me.tabLeftColumnHTML.TabIndex = 11
        Me.tabLeftColumnHTML.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.tbHeadHTML, Me.tbBannerHTML, Me.tbTopImageHTML, Me.tbFooterHTML, Me.tabGridRowHTML, Me.tabCSSMenuHTML, Me.tbSearchHTML, Me.tbStaticTopBanner})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.txtHTML1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1201, 738)
        Me.XtraTabPage1.Text = "HTML 1"
        '
        'txtHTML1
        '
        Me.txtHTML1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHTML1.Location = New System.Drawing.Point(0, 0)
        Me.txtHTML1.Name = "txtHTML1"
        Me.txtHTML1.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHTML1.Properties.WordWrap = False
        Me.txtHTML1.Size = New System.Drawing.Size(1201, 738)
        Me.txtHTML1.TabIndex = 0
        Me.txtHTML1.UseOptimizedRendering = True
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.txtHTML2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1201, 738)
        Me.XtraTabPage2.Text = "HTML 2"
        '
        'txtHTML2
        '
        Me.txtHTML2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHTML2.Location = New System.Drawing.Point(0, 0)
        Me.txtHTML2.Name = "txtHTML2"
        Me.txtHTML2.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHTML2.Properties.WordWrap = False
        Me.txtHTML2.Size = New System.Drawing.Size(1201, 738)
        Me.txtHTML2.TabIndex = 1
        Me.txtHTML2.UseOptimizedRendering = True
        '
        'tbHeadHTML
        '
        Me.tbHeadHTML.Controls.Add(Me.txtHeadHTML)
        Me.tbHeadHTML.Name = "tbHeadHTML"
        Me.tbHeadHTML.Size = New System.Drawing.Size(1201, 738)
        Me.tbHeadHTML.Text = "<Head> HTML"
        '
        'txtHeadHTML
        '
        Me.txtHeadHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHeadHTML.Location = New System.Drawing.Point(0, 0)
        Me.txtHeadHTML.Name = "txtHeadHTML"
        Me.txtHeadHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHeadHTML.Properties.WordWrap = False
        Me.txtHeadHTML.Size = New System.Drawing.Size(1201, 738)
        Me.txtHeadHTML.TabIndex = 2
        Me.txtHeadHTML.UseOptimizedRendering = True
        '
        'tbBannerHTML
        '
        Me.tbBannerHTML.Controls.Add(Me.txtBannerHTML)
        Me.tbBannerHTML.Name = "tbBannerHTML"
        Me.tbBannerHTML.Size = New System.Drawing.Size(1201, 738)
        Me.tbBannerHTML.Text = "Banner HTML"
        '
        'txtBannerHTML
        '
        Me.txtBannerHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBannerHTML.Location = New System.Drawing.Point(0, 0)
        Me.txtBannerHTML.Name = "txtBannerHTML"
        Me.txtBannerHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBannerHTML.Properties.WordWrap = False
        Me.txtBannerHTML.Size = New System.Drawing.Size(1201, 738)
        Me.txtBannerHTML.TabIndex = 2
        Me.txtBannerHTML.UseOptimizedRendering = True
        '
        'tbTopImageHTML
        '
        Me.tbTopImageHTML.Controls.Add(Me.txtTopPanelHTML)
        Me.tbTopImageHTML.Name = "tbTopImageHTML"
        Me.tbTopImageHTML.Size = New System.Drawing.Size(1201, 738)
        Me.tbTopImageHTML.Text = "Top HTML Panel"
        '
        'txtTopPanelHTML
        '
        Me.txtTopPanelHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTopPanelHTML.Location = New System.Drawing.Point(0, 0)
        Me.txtTopPanelHTML.Name = "txtTopPanelHTML"
        Me.txtTopPanelHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTopPanelHTML.Properties.WordWrap = False
        Me.txtTopPanelHTML.Size = New System.Drawing.Size(1201, 738)
        Me.txtTopPanelHTML.TabIndex = 3
        Me.txtTopPanelHTML.UseOptimizedRendering = True
        '
        'tbFooterHTML
        '
        Me.tbFooterHTML.Controls.Add(Me.txtFooterHTML)
        Me.tbFooterHTML.Name = "tbFooterHTML"
        Me.tbFooterHTML.Size = New System.Drawing.Size(1201, 738)
        Me.tbFooterHTML.Text = "Footer HTML"
        '
        'txtFooterHTML
        '
        Me.txtFooterHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFooterHTML.Location = New System.Drawing.Point(0, 0)
        Me.txtFooterHTML.Name = "txtFooterHTML"
        Me.txtFooterHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFooterHTML.Properties.WordWrap = False
        Me.txtFooterHTML.Size = New System.Drawing.Size(1201, 738)
        Me.txtFooterHTML.TabIndex = 4
        Me.txtFooterHTML.UseOptimizedRendering = True
        '
        'tabGridRowHTML
        '
        Me.tabGridRowHTML.Controls.Add(Me.txtMapInfoBoxHTML)
        Me.tabGridRowHTML.Controls.Add(Me.LabelControl126)
        Me.tabGridRowHTML.Controls.Add(Me.txtGridRowHTMLLongTerm)
        Me.tabGridRowHTML.Controls.Add(Me.LabelControl120)
        Me.tabGridRowHTML.Controls.Add(Me.txtGridRowHTML)
        Me.tabGridRowHTML.Controls.Add(Me.LabelControl121)
        Me.tabGridRowHTML.Name = "tabGridRowHTML"
        Me.tabGridRowHTML.Size = New System.Drawing.Size(1201, 738)
        Me.tabGridRowHTML.Text = "Grid Row HTML"
        '
        'txtMapInfoBoxHTML
        '
        Me.txtMapInfoBoxHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMapInfoBoxHTML.Location = New System.Drawing.Point(0, 463)
        Me.txtMapInfoBoxHTML.Name = "txtMapInfoBoxHTML"
        Me.txtMapInfoBoxHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMapInfoBoxHTML.Properties.WordWrap = False
        Me.txtMapInfoBoxHTML.Size = New System.Drawing.Size(1201, 275)
        Me.txtMapInfoBoxHTML.TabIndex = 10
        Me.txtMapInfoBoxHTML.UseOptimizedRendering = True
        '
        'LabelControl126
        '
        Me.LabelControl126.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl126.Location = New System.Drawing.Point(0, 430)
        Me.LabelControl126.Name = "LabelControl126"
        Me.LabelControl126.Padding = New System.Windows.Forms.Padding(10)
        Me.LabelControl126.Size = New System.Drawing.Size(111, 33)
        Me.LabelControl126.TabIndex = 9
        Me.LabelControl126.Text = "Map info box HTML"
        '
        'txtGridRowHTMLLongTerm
        '
        Me.txtGridRowHTMLLongTerm.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtGridRowHTMLLongTerm.Location = New System.Drawing.Point(0, 227)
        Me.txtGridRowHTMLLongTerm.Name = "txtGridRowHTMLLongTerm"
        Me.txtGridRowHTMLLongTerm.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtGridRowHTMLLongTerm.Properties.WordWrap = False
        Me.txtGridRowHTMLLongTerm.Size = New System.Drawing.Size(1201, 203)
        Me.txtGridRowHTMLLongTerm.TabIndex = 6
        Me.txtGridRowHTMLLongTerm.UseOptimizedRendering = True
        '
        'LabelControl120
        '
        Me.LabelControl120.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl120.Location = New System.Drawing.Point(0, 194)
        Me.LabelControl120.Name = "LabelControl120"
        Me.LabelControl120.Padding = New System.Windows.Forms.Padding(10)
        Me.LabelControl120.Size = New System.Drawing.Size(128, 33)
        Me.LabelControl120.TabIndex = 7
        Me.LabelControl120.Text = "Long term rental HTML"
        '
        'txtGridRowHTML
        '
        Me.txtGridRowHTML.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtGridRowHTML.Location = New System.Drawing.Point(0, 33)
        Me.txtGridRowHTML.Name = "txtGridRowHTML"
        Me.txtGridRowHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtGridRowHTML.Properties.WordWrap = False
        Me.txtGridRowHTML.Size = New System.Drawing.Size(1201, 161)
        Me.txtGridRowHTML.TabIndex = 5
        Me.txtGridRowHTML.UseOptimizedRendering = True
        '
        'LabelControl121
        '
        Me.LabelControl121.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl121.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl121.Name = "LabelControl121"
        Me.LabelControl121.Padding = New System.Windows.Forms.Padding(10)
        Me.LabelControl121.Size = New System.Drawing.Size(131, 33)
        Me.LabelControl121.TabIndex = 8
        Me.LabelControl121.Text = "Short term rental HTML"
        '
        'tabCSSMenuHTML
        '
        Me.tabCSSMenuHTML.Controls.Add(Me.txtCSSMenuHTML)
        Me.tabCSSMenuHTML.Controls.Add(Me.LabelControl58)
        Me.tabCSSMenuHTML.Name = "tabCSSMenuHTML"
        Me.tabCSSMenuHTML.Size = New System.Drawing.Size(1201, 738)
        Me.tabCSSMenuHTML.Text = "Menu HTML"
        '
        'txtCSSMenuHTML
        '
        Me.txtCSSMenuHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCSSMenuHTML.Location = New System.Drawing.Point(0, 38)
        Me.txtCSSMenuHTML.Name = "txtCSSMenuHTML"
        Me.txtCSSMenuHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCSSMenuHTML.Properties.WordWrap = False
        Me.txtCSSMenuHTML.Size = New System.Drawing.Size(1201, 700)
        Me.txtCSSMenuHTML.TabIndex = 6
        Me.txtCSSMenuHTML.UseOptimizedRendering = True
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl58.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl58.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl58.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelControl58.Size = New System.Drawing.Size(1201, 38)
        Me.LabelControl58.TabIndex = 7
        Me.LabelControl58.Text = resources.GetString("LabelControl58.Text")
        '
        'tbSearchHTML
        '
        Me.tbSearchHTML.Controls.Add(Me.txtSearchPageHTML)
        Me.tbSearchHTML.Controls.Add(Me.PanelControl7)
        Me.tbSearchHTML.Name = "tbSearchHTML"
        Me.tbSearchHTML.Size = New System.Drawing.Size(1201, 738)
        Me.tbSearchHTML.Text = "Search Page"
        '
        'txtSearchPageHTML
        '
        Me.txtSearchPageHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearchPageHTML.Location = New System.Drawing.Point(0, 43)
        Me.txtSearchPageHTML.Name = "txtSearchPageHTML"
        Me.txtSearchPageHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSearchPageHTML.Properties.WordWrap = False
        Me.txtSearchPageHTML.Size = New System.Drawing.Size(1201, 695)
        Me.txtSearchPageHTML.TabIndex = 7
        Me.txtSearchPageHTML.UseOptimizedRendering = True
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.LabelControl97)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1201, 43)
        Me.PanelControl7.TabIndex = 1
        '
        'LabelControl97
        '
        Me.LabelControl97.Location = New System.Drawing.Point(5, 12)
        Me.LabelControl97.Name = "LabelControl97"
        Me.LabelControl97.Size = New System.Drawing.Size(462, 13)
        Me.LabelControl97.TabIndex = 0
        Me.LabelControl97.Text = "The HTML below will be displayed at the top of the search results page before the" &
    " search results"
        '
        'tbStaticTopBanner
        '
        Me.tbStaticTopBanner.Controls.Add(Me.txtStaticBannerHTML)
        Me.tbStaticTopBanner.Controls.Add(Me.PanelControl8)
        Me.tbStaticTopBanner.Name = "tbStaticTopBanner"
        Me.tbStaticTopBanner.Size = New System.Drawing.Size(1201, 738)
        Me.tbStaticTopBanner.Text = "Static Top / Bottom Banners"
        '
        'txtStaticBannerHTML
        '
        Me.txtStaticBannerHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStaticBannerHTML.Location = New System.Drawing.Point(0, 131)
        Me.txtStaticBannerHTML.Name = "txtStaticBannerHTML"
        Me.txtStaticBannerHTML.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStaticBannerHTML.Properties.WordWrap = False
        Me.txtStaticBannerHTML.Size = New System.Drawing.Size(1201, 607)
        Me.txtStaticBannerHTML.TabIndex = 9
        Me.txtStaticBannerHTML.UseOptimizedRendering = True
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.MemoEdit1)
        Me.PanelControl8.Controls.Add(Me.LabelControl100)
        Me.PanelControl8.Controls.Add(Me.LabelControl99)
        Me.PanelControl8.Controls.Add(Me.MemoExEdit1)
        Me.PanelControl8.Controls.Add(Me.ckStaticBannerHTMLOnEveryPage)
        Me.PanelControl8.Controls.Add(Me.LabelControl98)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1201, 131)
        Me.PanelControl8.TabIndex = 8
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EditValue = "<div id=""banner""><div id=""banner-content"" class=""bodyText"">Fixed Top Banner Demo</" &
    "div></div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<div id=""footer""><div id=""banner-content"" class=""bodyText"">Fixed F" &
    "ooter Demo</div></div>"
        Me.MemoEdit1.Location = New System.Drawing.Point(84, 82)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(585, 40)
        Me.MemoEdit1.TabIndex = 5
        Me.MemoEdit1.UseOptimizedRendering = True
        '
        'LabelControl100
        '
        Me.LabelControl100.Location = New System.Drawing.Point(9, 93)
        Me.LabelControl100.Name = "LabelControl100"
        Me.LabelControl100.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl100.TabIndex = 4
        Me.LabelControl100.Text = "Example HTML"
        '
        'LabelControl99
        '
        Me.LabelControl99.Location = New System.Drawing.Point(5, 34)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(167, 13)
        Me.LabelControl99.TabIndex = 3
        Me.LabelControl99.Text = "Click to see typical style sheet text"
        '
        'MemoExEdit1
        '
        Me.MemoExEdit1.EditValue = resources.GetString("MemoExEdit1.EditValue")
        Me.MemoExEdit1.Location = New System.Drawing.Point(181, 31)
        Me.MemoExEdit1.Name = "MemoExEdit1"
        Me.MemoExEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MemoExEdit1.Properties.ReadOnly = True
        Me.MemoExEdit1.Size = New System.Drawing.Size(47, 20)
        Me.MemoExEdit1.TabIndex = 2
        '
        'ckStaticBannerHTMLOnEveryPage
        '
        Me.ckStaticBannerHTMLOnEveryPage.Location = New System.Drawing.Point(18, 57)
        Me.ckStaticBannerHTMLOnEveryPage.Name = "ckStaticBannerHTMLOnEveryPage"
        Me.ckStaticBannerHTMLOnEveryPage.Properties.Caption = "Show on every page? (else just on the home page)"
        Me.ckStaticBannerHTMLOnEveryPage.Size = New System.Drawing.Size(286, 19)
        Me.ckStaticBannerHTMLOnEveryPage.TabIndex = 1
        '
        'LabelControl98
        '
        Me.LabelControl98.Location = New System.Drawing.Point(5, 12)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(472, 13)
        Me.LabelControl98.TabIndex = 0
        Me.LabelControl98.Text = "If you add HTML in here, make sure you also add the appropriate style sheet in the" &
    " <Head> HTML"
        '
        'tabTopLeftDatePicker
        '
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl96)
        Me.tabTopLeftDatePicker.Controls.Add(Me.ckEnableTopLeftDatePicker)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpGuestsY)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl95)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpGuestsX)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpGuestsWidth)
        Me.tabTopLeftDatePicker.Controls.Add(Me.DatePickerYOffset)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl52)
        Me.tabTopLeftDatePicker.Controls.Add(Me.pnlDatePicker)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl53)
        Me.tabTopLeftDatePicker.Controls.Add(Me.DatePickerXOffset)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpBedsWidth)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl38)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpSearchX)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpLocationVisible)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpBedsY)
        Me.tabTopLeftDatePicker.Controls.Add(Me.txtDPWidth)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpSearchY)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl75)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpBedsX)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl39)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpSearchWidth)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpLocationWidth)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl51)
        Me.tabTopLeftDatePicker.Controls.Add(Me.txtDPHeight)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl54)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpLocationY)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpDepartureWidth)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl45)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl55)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpLocationX)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpDepartureY)
        Me.tabTopLeftDatePicker.Controls.Add(Me.txtDPBGImage)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpBedsVisible)
        Me.tabTopLeftDatePicker.Controls.Add(Me.btnGetSearchImage)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpDepartureX)
        Me.tabTopLeftDatePicker.Controls.Add(Me.btnGetBackgroundImage)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpGuestsVisible)
        Me.tabTopLeftDatePicker.Controls.Add(Me.txtDPSearchImage)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl50)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl46)
        Me.tabTopLeftDatePicker.Controls.Add(Me.CheckEdit2)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl57)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpArrivalWidth)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl47)
        Me.tabTopLeftDatePicker.Controls.Add(Me.CheckEdit4)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl48)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpArrivalY)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl56)
        Me.tabTopLeftDatePicker.Controls.Add(Me.CheckEdit5)
        Me.tabTopLeftDatePicker.Controls.Add(Me.LabelControl49)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpArrivalX)
        Me.tabTopLeftDatePicker.Controls.Add(Me.dpHTML)
        Me.tabTopLeftDatePicker.Image = Global.PelveNex.My.Resources.Resources.navBackToBack16
        Me.tabTopLeftDatePicker.Name = "tabTopLeftDatePicker"
        Me.tabTopLeftDatePicker.Size = New System.Drawing.Size(1206, 764)
        Me.tabTopLeftDatePicker.Text = "Top-Left Date Picker"
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl96.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl96.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl96.Location = New System.Drawing.Point(16, 326)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(258, 33)
        Me.LabelControl96.TabIndex = 55
        Me.LabelControl96.Text = "* Making this visible will also enable the Location Picker at the top of the searc" &
    "h page"
        '
        'ckEnableTopLeftDatePicker
        '
        Me.ckEnableTopLeftDatePicker.Location = New System.Drawing.Point(14, 16)
        Me.ckEnableTopLeftDatePicker.Name = "ckEnableTopLeftDatePicker"
        Me.ckEnableTopLeftDatePicker.Properties.Caption = "Enable Top-Left Date Picker"
        Me.ckEnableTopLeftDatePicker.Size = New System.Drawing.Size(230, 19)
        Me.ckEnableTopLeftDatePicker.TabIndex = 43
        '
        'dpGuestsY
        '
        Me.dpGuestsY.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpGuestsY.Location = New System.Drawing.Point(130, 261)
        Me.dpGuestsY.Name = "dpGuestsY"
        Me.dpGuestsY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpGuestsY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpGuestsY.Properties.IsFloatValue = False
        Me.dpGuestsY.Properties.Mask.EditMask = "N00"
        Me.dpGuestsY.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpGuestsY.Size = New System.Drawing.Size(42, 20)
        Me.dpGuestsY.TabIndex = 26
        '
        'LabelControl95
        '
        Me.LabelControl95.Location = New System.Drawing.Point(15, 181)
        Me.LabelControl95.Name = "LabelControl95"
        Me.LabelControl95.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl95.TabIndex = 54
        Me.LabelControl95.Text = "DP Offset"
        '
        'dpGuestsX
        '
        Me.dpGuestsX.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpGuestsX.Location = New System.Drawing.Point(82, 261)
        Me.dpGuestsX.Name = "dpGuestsX"
        Me.dpGuestsX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpGuestsX.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpGuestsX.Properties.IsFloatValue = False
        Me.dpGuestsX.Properties.Mask.EditMask = "N00"
        Me.dpGuestsX.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpGuestsX.Size = New System.Drawing.Size(42, 20)
        Me.dpGuestsX.TabIndex = 25
        '
        'dpGuestsWidth
        '
        Me.dpGuestsWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dpGuestsWidth.Location = New System.Drawing.Point(177, 261)
        Me.dpGuestsWidth.Name = "dpGuestsWidth"
        Me.dpGuestsWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dpGuestsWidth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dpGuestsWidth.Properties.IsFloatValue = False
        Me.dpGuestsWidth.Properties.Mask.EditMask = "N00"
        Me.dpGuestsWidth.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.dpGuestsWidth.Size = New System.Drawing.Size(42, 20)
        Me.dpGuestsWidth.TabIndex = 27
        '
        'DatePickerYOffset
        '
        Me.DatePickerYOffset.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DatePickerYOffset.Location = New System.Drawing.Point(130, 178)
        Me.DatePickerYOffset.Name = "DatePickerYOffset"
        Me.DatePickerYOffset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DatePickerYOffset.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DatePickerYOffset.Properties.IsFloatValue = False
        Me.DatePickerYOffset.Properties.Mask.EditMask = "N00"
        Me.DatePickerYOffset.Properties.MaxValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.DatePickerYOffset.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, -2147483648})
        Me.DatePickerYOffset.Size = New System.Drawing.Size(42, 20)
        Me.DatePickerYOffset.TabIndex = 53
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(15, 245)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl52.TabIndex = 24
        Me.LabelControl52.Text = "Beds"
        '
        'pnlDatePicker
        '
        Me.pnlDatePicker.ContentImage = Global.PelveNex.My.Resources.Resources.AccessControl32
        Me.pnlDatePicker.ContentImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.pnlDatePicker.Controls.Add(Me.pnlLocation)
        Me.pnlDatePicker.Controls.Add(Me.pnlSearch)
        Me.pnlDatePicker.Controls.Add(Me.pnlGuests)
        Me.pnlDatePicker.Controls.Add(Me.pnlBeds)
        Me.pnlDatePicker.Controls.Add(Me.pnlDepartureDate)
        Me.pnlDatePicker.Controls.Add(Me.pnlArrivalDate)
        Me.pnlDatePicker.Location = New System.Drawing.Point(282, 111)
        Me.pnlDatePicker.Name = "pnlDatePicker"
        Me.pnlDatePicker.Size = New System.Drawing.Size(276, 205)
        Me.pnlDatePicker.TabIndex = 0
        '
        'pnlLocation
        '
        Me.pnlLocation.Controls.Add(Me.LabelControl89)
        Me.pnlLocation.Location = New System.Drawing.Point(158, 107)
        Me.pnlLocation.Name = "pnlLocation"
        Me.pnlLocation.Size = New System.Drawing.Size(67, 25)
        Me.pnlLocation.TabIndex = 3
        '
        'LabelControl89
        '
        Me.LabelControl89.Location = New System.Drawing.Point(10, 5)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl89.TabIndex = 0
        Me.LabelControl89.Text = "Location"
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.LabelControl44)
        Me.pnlSearch.Location = New System.Drawing.Point(71, 138)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(67, 25)
        Me.pnlSearch.TabIndex = 2
        '
        'LabelControl44
        '
        Me.LabelControl44.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl44.TabIndex = 0
        Me.LabelControl44.Text = "Search"
        '
        'pnlGuests
        '
        Me.pnlGuests.Controls.Add(Me.LabelControl43)
        Me.pnlGuests.Location = New System.Drawing.Point(71, 107)
        Me.pnlGuests.Name = "pnlGuests"
        Me.pnlGuests.Size = New System.Drawing.Size(67, 25)
        Me.pnlGuests.TabIndex = 1
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(10, 5)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl43.TabIndex = 0
        Me.LabelControl43.Text = "Guests"
        '
        'pnlBeds
        '
        Me.pnlBeds.Controls.Add(Me.LabelControl42)
        Me.pnlBeds.Location = New System.Drawing.Point(71, 76)
        Me.pnlBeds.Name = "pnlBeds"
        Me.pnlBeds.Size = New System.Drawing.Size(67, 25)
        Me.pnlBeds.TabIndex = 1
        '
        'LabelControl42
        '
        Me.LabelControl42.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl42.TabIndex = 0
        Me.LabelControl42.Text = "Beds"
        '
        'pnlDepartureDate
        '
        Me.pnlDepartureDate.Controls.Add(Me.LabelControl41)
        Me.pnlDepartureDate.Location = New System.Drawing.Point(71, 45)
        Me.pnlDepartureDate.Name = "pnlDepartureDate"
        Me.pnlDepartureDate.Size = New System.Drawing.Size(126, 25)
        Me.pnlDepartureDate.TabIndex = 1
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl41.TabIndex = 0
        Me.LabelControl41.Text = "Departure Date"
    End Sub

End Class
