Partial Class PanelWebSearchEngines
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWebSearchEngines))
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView1 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Me.txtHomePageMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.txtHomePageMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.Label75 = New DevExpress.XtraEditors.LabelControl()
        Me.Label66 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHomePageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.Label74 = New DevExpress.XtraEditors.LabelControl()
        Me.TabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.tbTitlesAndTags = New DevExpress.XtraTab.XtraTabPage()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.txtSearchPageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSearchPageMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSearchPageMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.txtAboutUsPageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAboutUsPageMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAboutUsPageMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.txtContactPageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactPageMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactPageMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.txtBlogPageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBlogPageMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBlogPageMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.NavBarGroupControlContainer6 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.txtSiteMapPageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSiteMapPageMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSiteMapPageMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navBlogPage = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navSiteMapPage = New DevExpress.XtraNavBar.NavBarGroup()
        Me.tbBlog = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbEditBlog = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridBlog = New DevExpress.XtraGrid.GridControl()
        Me.BSBlog = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewBlog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLECategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt100 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.WBBlog = New System.Windows.Forms.WebBrowser()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpBlogControls = New DevExpress.XtraEditors.GroupControl()
        Me.btnAddBlogEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditBlogEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteBlogEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditBlogCategories = New DevExpress.XtraEditors.SimpleButton()
        Me.tbBlogSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.txtBlogTopParagraph = New PelveNex.PanelHTMLEditor()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.tbReviews = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlReviews = New DevExpress.XtraGrid.GridControl()
        Me.BSReviews = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewReviews = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleProperty = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt75 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.ckEnableReviews = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnFilterReviews = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbApprovalStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ckAllProperties = New DevExpress.XtraEditors.CheckEdit()
        Me.ckSelectedProperty = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnAddReview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteReview = New DevExpress.XtraEditors.SimpleButton()
        Me.tbNews = New DevExpress.XtraTab.XtraTabPage()
        Me.GridNews = New DevExpress.XtraGrid.GridControl()
        Me.BSNews = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewNews = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt150 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.txtNewsLeft = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewsTop = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewsMargin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCopyNewsHTMLCodeToClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNewsHeight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewsWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDeleteNews = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddNews = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSiteMap = New DevExpress.XtraTab.XtraTabPage()
        Me.htmlSiteMap = New PelveNex.PanelHTMLEditor()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.tbSEOReports = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnViewSEOReport = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSEOKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlSEOReports = New DevExpress.XtraGrid.GridControl()
        Me.BSSEOReports = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewSEOReports = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ChartSEOReports = New DevExpress.XtraCharts.ChartControl()
        CType(Me.txtHomePageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHomePageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHomePageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMain.SuspendLayout()
        Me.tbTitlesAndTags.SuspendLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        CType(Me.txtSearchPageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearchPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearchPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.txtAboutUsPageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAboutUsPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAboutUsPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.txtContactPageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.txtBlogPageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlogPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlogPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer6.SuspendLayout()
        CType(Me.txtSiteMapPageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteMapPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteMapPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbBlog.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbEditBlog.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GridBlog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBlog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBlog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLECategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpBlogControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBlogControls.SuspendLayout()
        Me.tbBlogSettings.SuspendLayout()
        Me.tbReviews.SuspendLayout()
        CType(Me.GridControlReviews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSReviews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReviews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.ckEnableReviews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.cmbApprovalStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAllProperties.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSelectedProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.tbNews.SuspendLayout()
        CType(Me.GridNews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSNews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewNews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtNewsLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewsTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewsMargin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewsHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewsWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSiteMap.SuspendLayout()
        Me.tbSEOReports.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtSEOKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlSEOReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSEOReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSEOReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartSEOReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtHomePageMetaDescription
        '
        Me.txtHomePageMetaDescription.Location = New System.Drawing.Point(101, 32)
        Me.txtHomePageMetaDescription.Name = "txtHomePageMetaDescription"
        Me.txtHomePageMetaDescription.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtHomePageMetaDescription.Properties.Appearance.Options.UseForeColor = True
        Me.txtHomePageMetaDescription.Properties.MaxLength = 256
        Me.txtHomePageMetaDescription.Size = New System.Drawing.Size(513, 20)
        Me.txtHomePageMetaDescription.TabIndex = 106
        '
        'txtHomePageMetaKeywords
        '
        Me.txtHomePageMetaKeywords.Location = New System.Drawing.Point(101, 58)
        Me.txtHomePageMetaKeywords.Name = "txtHomePageMetaKeywords"
        Me.txtHomePageMetaKeywords.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtHomePageMetaKeywords.Properties.Appearance.Options.UseForeColor = True
        Me.txtHomePageMetaKeywords.Properties.MaxLength = 256
        Me.txtHomePageMetaKeywords.Size = New System.Drawing.Size(513, 20)
        Me.txtHomePageMetaKeywords.TabIndex = 107
        '
        'Label75
        '
        Me.Label75.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label75.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label75.Location = New System.Drawing.Point(15, 61)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(74, 13)
        Me.Label75.TabIndex = 110
        Me.Label75.Text = "Meta Keywords"
        '
        'Label66
        '
        Me.Label66.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(15, 35)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(80, 13)
        Me.Label66.TabIndex = 109
        Me.Label66.Text = "Meta Description"
        '
        'txtHomePageTitle
        '
        Me.txtHomePageTitle.Location = New System.Drawing.Point(101, 6)
        Me.txtHomePageTitle.Name = "txtHomePageTitle"
        Me.txtHomePageTitle.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtHomePageTitle.Properties.Appearance.Options.UseForeColor = True
        Me.txtHomePageTitle.Properties.MaxLength = 256
        Me.txtHomePageTitle.Size = New System.Drawing.Size(513, 20)
        Me.txtHomePageTitle.TabIndex = 105
        '
        'Label74
        '
        Me.Label74.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(15, 9)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(47, 13)
        Me.Label74.TabIndex = 108
        Me.Label74.Text = "Page Title"
        '
        'TabMain
        '
        Me.TabMain.Location = New System.Drawing.Point(12, 15)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedTabPage = Me.tbTitlesAndTags
        Me.TabMain.Size = New System.Drawing.Size(957, 651)
        Me.TabMain.TabIndex = 1
        Me.TabMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbTitlesAndTags, Me.tbBlog, Me.tbReviews, Me.tbNews, Me.tbSiteMap, Me.tbSEOReports})
        '
        'tbTitlesAndTags
        '
        Me.tbTitlesAndTags.Controls.Add(Me.NavBarControl1)
        Me.tbTitlesAndTags.Name = "tbTitlesAndTags"
        Me.tbTitlesAndTags.Size = New System.Drawing.Size(951, 623)
        Me.tbTitlesAndTags.Text = "Titles and Meta Tags"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer6)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2, Me.NavBarGroup3, Me.NavBarGroup4, Me.navBlogPage, Me.navSiteMapPage})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 651
        Me.NavBarControl1.Size = New System.Drawing.Size(651, 623)
        Me.NavBarControl1.TabIndex = 113
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Home Page"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 90
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = My.Resources.Resources.webIcon32x32
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.txtHomePageTitle)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.Label74)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.txtHomePageMetaDescription)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.Label75)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.Label66)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.txtHomePageMetaKeywords)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(643, 83)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.txtSearchPageTitle)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl7)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.txtSearchPageMetaDescription)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl8)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.LabelControl9)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.txtSearchPageMetaKeywords)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(643, 83)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'txtSearchPageTitle
        '
        Me.txtSearchPageTitle.Location = New System.Drawing.Point(101, 6)
        Me.txtSearchPageTitle.Name = "txtSearchPageTitle"
        Me.txtSearchPageTitle.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSearchPageTitle.Properties.Appearance.Options.UseForeColor = True
        Me.txtSearchPageTitle.Properties.MaxLength = 256
        Me.txtSearchPageTitle.Size = New System.Drawing.Size(513, 20)
        Me.txtSearchPageTitle.TabIndex = 111
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl7.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl7.TabIndex = 114
        Me.LabelControl7.Text = "Page Title"
        '
        'txtSearchPageMetaDescription
        '
        Me.txtSearchPageMetaDescription.Location = New System.Drawing.Point(101, 32)
        Me.txtSearchPageMetaDescription.Name = "txtSearchPageMetaDescription"
        Me.txtSearchPageMetaDescription.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSearchPageMetaDescription.Properties.Appearance.Options.UseForeColor = True
        Me.txtSearchPageMetaDescription.Properties.MaxLength = 256
        Me.txtSearchPageMetaDescription.Size = New System.Drawing.Size(513, 20)
        Me.txtSearchPageMetaDescription.TabIndex = 112
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl8.Location = New System.Drawing.Point(15, 61)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl8.TabIndex = 116
        Me.LabelControl8.Text = "Meta Keywords"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl9.Location = New System.Drawing.Point(15, 35)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl9.TabIndex = 115
        Me.LabelControl9.Text = "Meta Description"
        '
        'txtSearchPageMetaKeywords
        '
        Me.txtSearchPageMetaKeywords.Location = New System.Drawing.Point(101, 58)
        Me.txtSearchPageMetaKeywords.Name = "txtSearchPageMetaKeywords"
        Me.txtSearchPageMetaKeywords.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSearchPageMetaKeywords.Properties.Appearance.Options.UseForeColor = True
        Me.txtSearchPageMetaKeywords.Properties.MaxLength = 256
        Me.txtSearchPageMetaKeywords.Size = New System.Drawing.Size(513, 20)
        Me.txtSearchPageMetaKeywords.TabIndex = 113
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.txtAboutUsPageTitle)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl10)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.txtAboutUsPageMetaDescription)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl11)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.LabelControl12)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.txtAboutUsPageMetaKeywords)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(643, 83)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'txtAboutUsPageTitle
        '
        Me.txtAboutUsPageTitle.Location = New System.Drawing.Point(101, 6)
        Me.txtAboutUsPageTitle.Name = "txtAboutUsPageTitle"
        Me.txtAboutUsPageTitle.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtAboutUsPageTitle.Properties.Appearance.Options.UseForeColor = True
        Me.txtAboutUsPageTitle.Properties.MaxLength = 256
        Me.txtAboutUsPageTitle.Size = New System.Drawing.Size(513, 20)
        Me.txtAboutUsPageTitle.TabIndex = 111
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl10.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl10.TabIndex = 114
        Me.LabelControl10.Text = "Page Title"
        '
        'txtAboutUsPageMetaDescription
        '
        Me.txtAboutUsPageMetaDescription.Location = New System.Drawing.Point(101, 32)
        Me.txtAboutUsPageMetaDescription.Name = "txtAboutUsPageMetaDescription"
        Me.txtAboutUsPageMetaDescription.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtAboutUsPageMetaDescription.Properties.Appearance.Options.UseForeColor = True
        Me.txtAboutUsPageMetaDescription.Properties.MaxLength = 256
        Me.txtAboutUsPageMetaDescription.Size = New System.Drawing.Size(513, 20)
        Me.txtAboutUsPageMetaDescription.TabIndex = 112
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl11.Location = New System.Drawing.Point(15, 61)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl11.TabIndex = 116
        Me.LabelControl11.Text = "Meta Keywords"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl12.Location = New System.Drawing.Point(15, 35)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl12.TabIndex = 115
        Me.LabelControl12.Text = "Meta Description"
        '
        'txtAboutUsPageMetaKeywords
        '
        Me.txtAboutUsPageMetaKeywords.Location = New System.Drawing.Point(101, 58)
        Me.txtAboutUsPageMetaKeywords.Name = "txtAboutUsPageMetaKeywords"
        Me.txtAboutUsPageMetaKeywords.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtAboutUsPageMetaKeywords.Properties.Appearance.Options.UseForeColor = True
        Me.txtAboutUsPageMetaKeywords.Properties.MaxLength = 256
        Me.txtAboutUsPageMetaKeywords.Size = New System.Drawing.Size(513, 20)
        Me.txtAboutUsPageMetaKeywords.TabIndex = 113
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtContactPageTitle)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl13)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtContactPageMetaDescription)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl14)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl15)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtContactPageMetaKeywords)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(643, 83)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'txtContactPageTitle
        '
        Me.txtContactPageTitle.Location = New System.Drawing.Point(101, 6)
        Me.txtContactPageTitle.Name = "txtContactPageTitle"
        Me.txtContactPageTitle.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtContactPageTitle.Properties.Appearance.Options.UseForeColor = True
        Me.txtContactPageTitle.Properties.MaxLength = 256
        Me.txtContactPageTitle.Size = New System.Drawing.Size(513, 20)
        Me.txtContactPageTitle.TabIndex = 111
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl13.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl13.TabIndex = 114
        Me.LabelControl13.Text = "Page Title"
        '
        'txtContactPageMetaDescription
        '
        Me.txtContactPageMetaDescription.Location = New System.Drawing.Point(101, 32)
        Me.txtContactPageMetaDescription.Name = "txtContactPageMetaDescription"
        Me.txtContactPageMetaDescription.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtContactPageMetaDescription.Properties.Appearance.Options.UseForeColor = True
        Me.txtContactPageMetaDescription.Properties.MaxLength = 256
        Me.txtContactPageMetaDescription.Size = New System.Drawing.Size(513, 20)
        Me.txtContactPageMetaDescription.TabIndex = 112
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl14.Location = New System.Drawing.Point(15, 61)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl14.TabIndex = 116
        Me.LabelControl14.Text = "Meta Keywords"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl15.Location = New System.Drawing.Point(15, 35)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl15.TabIndex = 115
        Me.LabelControl15.Text = "Meta Description"
        '
        'txtContactPageMetaKeywords
        '
        Me.txtContactPageMetaKeywords.Location = New System.Drawing.Point(101, 58)
        Me.txtContactPageMetaKeywords.Name = "txtContactPageMetaKeywords"
        Me.txtContactPageMetaKeywords.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtContactPageMetaKeywords.Properties.Appearance.Options.UseForeColor = True
        Me.txtContactPageMetaKeywords.Properties.MaxLength = 256
        Me.txtContactPageMetaKeywords.Size = New System.Drawing.Size(513, 20)
        Me.txtContactPageMetaKeywords.TabIndex = 113
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Controls.Add(Me.txtBlogPageTitle)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl16)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.txtBlogPageMetaDescription)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl17)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.LabelControl18)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.txtBlogPageMetaKeywords)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(643, 83)
        Me.NavBarGroupControlContainer5.TabIndex = 4
        '
        'txtBlogPageTitle
        '
        Me.txtBlogPageTitle.Location = New System.Drawing.Point(101, 6)
        Me.txtBlogPageTitle.Name = "txtBlogPageTitle"
        Me.txtBlogPageTitle.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtBlogPageTitle.Properties.Appearance.Options.UseForeColor = True
        Me.txtBlogPageTitle.Properties.MaxLength = 256
        Me.txtBlogPageTitle.Size = New System.Drawing.Size(513, 20)
        Me.txtBlogPageTitle.TabIndex = 111
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl16.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl16.TabIndex = 114
        Me.LabelControl16.Text = "Page Title"
        '
        'txtBlogPageMetaDescription
        '
        Me.txtBlogPageMetaDescription.Location = New System.Drawing.Point(101, 32)
        Me.txtBlogPageMetaDescription.Name = "txtBlogPageMetaDescription"
        Me.txtBlogPageMetaDescription.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtBlogPageMetaDescription.Properties.Appearance.Options.UseForeColor = True
        Me.txtBlogPageMetaDescription.Properties.MaxLength = 256
        Me.txtBlogPageMetaDescription.Size = New System.Drawing.Size(513, 20)
        Me.txtBlogPageMetaDescription.TabIndex = 112
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl17.Location = New System.Drawing.Point(15, 61)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl17.TabIndex = 116
        Me.LabelControl17.Text = "Meta Keywords"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl18.Location = New System.Drawing.Point(15, 35)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl18.TabIndex = 115
        Me.LabelControl18.Text = "Meta Description"
        '
        'txtBlogPageMetaKeywords
        '
        Me.txtBlogPageMetaKeywords.Location = New System.Drawing.Point(101, 58)
        Me.txtBlogPageMetaKeywords.Name = "txtBlogPageMetaKeywords"
        Me.txtBlogPageMetaKeywords.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtBlogPageMetaKeywords.Properties.Appearance.Options.UseForeColor = True
        Me.txtBlogPageMetaKeywords.Properties.MaxLength = 256
        Me.txtBlogPageMetaKeywords.Size = New System.Drawing.Size(513, 20)
        Me.txtBlogPageMetaKeywords.TabIndex = 113
        '
        'NavBarGroupControlContainer6
        '
        Me.NavBarGroupControlContainer6.Controls.Add(Me.txtSiteMapPageTitle)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.LabelControl19)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.txtSiteMapPageMetaDescription)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.LabelControl20)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.LabelControl21)
        Me.NavBarGroupControlContainer6.Controls.Add(Me.txtSiteMapPageMetaKeywords)
        Me.NavBarGroupControlContainer6.Name = "NavBarGroupControlContainer6"
        Me.NavBarGroupControlContainer6.Size = New System.Drawing.Size(643, 83)
        Me.NavBarGroupControlContainer6.TabIndex = 5
        '
        'txtSiteMapPageTitle
        '
        Me.txtSiteMapPageTitle.Location = New System.Drawing.Point(101, 6)
        Me.txtSiteMapPageTitle.Name = "txtSiteMapPageTitle"
        Me.txtSiteMapPageTitle.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSiteMapPageTitle.Properties.Appearance.Options.UseForeColor = True
        Me.txtSiteMapPageTitle.Properties.MaxLength = 256
        Me.txtSiteMapPageTitle.Size = New System.Drawing.Size(513, 20)
        Me.txtSiteMapPageTitle.TabIndex = 117
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl19.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl19.TabIndex = 120
        Me.LabelControl19.Text = "Page Title"
        '
        'txtSiteMapPageMetaDescription
        '
        Me.txtSiteMapPageMetaDescription.Location = New System.Drawing.Point(101, 32)
        Me.txtSiteMapPageMetaDescription.Name = "txtSiteMapPageMetaDescription"
        Me.txtSiteMapPageMetaDescription.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSiteMapPageMetaDescription.Properties.Appearance.Options.UseForeColor = True
        Me.txtSiteMapPageMetaDescription.Properties.MaxLength = 256
        Me.txtSiteMapPageMetaDescription.Size = New System.Drawing.Size(513, 20)
        Me.txtSiteMapPageMetaDescription.TabIndex = 118
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl20.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl20.Location = New System.Drawing.Point(15, 61)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl20.TabIndex = 122
        Me.LabelControl20.Text = "Meta Keywords"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl21.Location = New System.Drawing.Point(15, 35)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl21.TabIndex = 121
        Me.LabelControl21.Text = "Meta Description"
        '
        'txtSiteMapPageMetaKeywords
        '
        Me.txtSiteMapPageMetaKeywords.Location = New System.Drawing.Point(101, 58)
        Me.txtSiteMapPageMetaKeywords.Name = "txtSiteMapPageMetaKeywords"
        Me.txtSiteMapPageMetaKeywords.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSiteMapPageMetaKeywords.Properties.Appearance.Options.UseForeColor = True
        Me.txtSiteMapPageMetaKeywords.Properties.MaxLength = 256
        Me.txtSiteMapPageMetaKeywords.Size = New System.Drawing.Size(513, 20)
        Me.txtSiteMapPageMetaKeywords.TabIndex = 119
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "Search Page"
        Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroup2.GroupClientHeight = 90
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup2.LargeImage = My.Resources.Resources.Search24px
        Me.NavBarGroup2.Name = "NavBarGroup2"
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "About Us Page"
        Me.NavBarGroup3.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup3.GroupClientHeight = 90
        Me.NavBarGroup3.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup3.LargeImage = My.Resources.Resources.navUserAccount32
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "Contact Page"
        Me.NavBarGroup4.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGroup4.GroupClientHeight = 90
        Me.NavBarGroup4.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup4.LargeImage = My.Resources.Resources.tag_state_0
        Me.NavBarGroup4.Name = "NavBarGroup4"
        '
        'navBlogPage
        '
        Me.navBlogPage.Caption = "Blog Page"
        Me.navBlogPage.ControlContainer = Me.NavBarGroupControlContainer5
        Me.navBlogPage.GroupClientHeight = 90
        Me.navBlogPage.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navBlogPage.LargeImage = My.Resources.Resources.editUser_state_0
        Me.navBlogPage.Name = "navBlogPage"
        '
        'navSiteMapPage
        '
        Me.navSiteMapPage.Caption = "Site Map Page"
        Me.navSiteMapPage.ControlContainer = Me.NavBarGroupControlContainer6
        Me.navSiteMapPage.GroupClientHeight = 90
        Me.navSiteMapPage.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navSiteMapPage.LargeImage = My.Resources.Resources.navInfo32
        Me.navSiteMapPage.Name = "navSiteMapPage"
        '
        'tbBlog
        '
        Me.tbBlog.Controls.Add(Me.XtraTabControl1)
        Me.tbBlog.Name = "tbBlog"
        Me.tbBlog.Size = New System.Drawing.Size(951, 623)
        Me.tbBlog.Text = "Blog / Guide"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbEditBlog
        Me.XtraTabControl1.Size = New System.Drawing.Size(951, 623)
        Me.XtraTabControl1.TabIndex = 5
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbEditBlog, Me.tbBlogSettings})
        '
        'tbEditBlog
        '
        Me.tbEditBlog.Controls.Add(Me.SplitContainerControl1)
        Me.tbEditBlog.Controls.Add(Me.PanelControl1)
        Me.tbEditBlog.Name = "tbEditBlog"
        Me.tbEditBlog.Size = New System.Drawing.Size(945, 595)
        Me.tbEditBlog.Text = "Edit Blog / Guide Entries"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridBlog)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(945, 528)
        Me.SplitContainerControl1.SplitterPosition = 409
        Me.SplitContainerControl1.TabIndex = 4
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GridBlog
        '
        Me.GridBlog.DataSource = Me.BSBlog
        Me.GridBlog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBlog.Location = New System.Drawing.Point(0, 0)
        Me.GridBlog.MainView = Me.GridViewBlog
        Me.GridBlog.Name = "GridBlog"
        Me.GridBlog.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GLECategory, Me.RepositoryItemDateEdit1, Me.txt100, Me.RepositoryItemCheckEdit1})
        Me.GridBlog.Size = New System.Drawing.Size(409, 528)
        Me.GridBlog.TabIndex = 3
        Me.GridBlog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBlog})
        '
        'GridViewBlog
        '
        Me.GridViewBlog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridViewBlog.GridControl = Me.GridBlog
        Me.GridViewBlog.Name = "GridViewBlog"
        Me.GridViewBlog.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewBlog.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewBlog.OptionsView.ColumnAutoWidth = False
        Me.GridViewBlog.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBlog.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBlog.OptionsView.ShowGroupedColumns = True
        Me.GridViewBlog.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Category"
        Me.GridColumn1.ColumnEdit = Me.GLECategory
        Me.GridColumn1.FieldName = "CategoryID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 130
        '
        'GLECategory
        '
        Me.GLECategory.AutoHeight = False
        Me.GLECategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GLECategory.DisplayMember = "CategoryName"
        Me.GLECategory.Name = "GLECategory"
        Me.GLECategory.ValueMember = "ID"
        Me.GLECategory.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Category"
        Me.GridColumn6.FieldName = "CategoryName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Date"
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn2.FieldName = "DateAdded"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 80
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Title"
        Me.GridColumn3.ColumnEdit = Me.txt100
        Me.GridColumn3.FieldName = "Title"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 120
        '
        'txt100
        '
        Me.txt100.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.txt100.AutoHeight = False
        Me.txt100.MaxLength = 100
        Me.txt100.Name = "txt100"
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "Enabled?"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn4.FieldName = "Enabled"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 60
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "ID"
        Me.GridColumn5.FieldName = "ID"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.WBBlog)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(531, 528)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Preview"
        '
        'WBBlog
        '
        Me.WBBlog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WBBlog.Location = New System.Drawing.Point(2, 21)
        Me.WBBlog.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBBlog.Name = "WBBlog"
        Me.WBBlog.Size = New System.Drawing.Size(527, 505)
        Me.WBBlog.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grpBlogControls)
        Me.PanelControl1.Controls.Add(Me.btnEditBlogCategories)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 528)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(945, 67)
        Me.PanelControl1.TabIndex = 2
        '
        'grpBlogControls
        '
        Me.grpBlogControls.Controls.Add(Me.btnAddBlogEntry)
        Me.grpBlogControls.Controls.Add(Me.btnEditBlogEntry)
        Me.grpBlogControls.Controls.Add(Me.btnDeleteBlogEntry)
        Me.grpBlogControls.Location = New System.Drawing.Point(5, 7)
        Me.grpBlogControls.Name = "grpBlogControls"
        Me.grpBlogControls.Size = New System.Drawing.Size(232, 53)
        Me.grpBlogControls.TabIndex = 4
        Me.grpBlogControls.Text = "Blog Item"
        '
        'btnAddBlogEntry
        '
        Me.btnAddBlogEntry.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAddBlogEntry.Location = New System.Drawing.Point(155, 23)
        Me.btnAddBlogEntry.Name = "btnAddBlogEntry"
        Me.btnAddBlogEntry.Size = New System.Drawing.Size(69, 25)
        Me.btnAddBlogEntry.TabIndex = 0
        Me.btnAddBlogEntry.Text = "Add"
        '
        'btnEditBlogEntry
        '
        Me.btnEditBlogEntry.Image = My.Resources.Resources.NavEditUser
        Me.btnEditBlogEntry.Location = New System.Drawing.Point(80, 23)
        Me.btnEditBlogEntry.Name = "btnEditBlogEntry"
        Me.btnEditBlogEntry.Size = New System.Drawing.Size(69, 25)
        Me.btnEditBlogEntry.TabIndex = 2
        Me.btnEditBlogEntry.Text = "Edit"
        '
        'btnDeleteBlogEntry
        '
        Me.btnDeleteBlogEntry.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteBlogEntry.Location = New System.Drawing.Point(5, 23)
        Me.btnDeleteBlogEntry.Name = "btnDeleteBlogEntry"
        Me.btnDeleteBlogEntry.Size = New System.Drawing.Size(69, 25)
        Me.btnDeleteBlogEntry.TabIndex = 1
        Me.btnDeleteBlogEntry.Text = "Delete"
        '
        'btnEditBlogCategories
        '
        Me.btnEditBlogCategories.Image = My.Resources.Resources.navManageProperty16
        Me.btnEditBlogCategories.Location = New System.Drawing.Point(269, 30)
        Me.btnEditBlogCategories.Name = "btnEditBlogCategories"
        Me.btnEditBlogCategories.Size = New System.Drawing.Size(101, 25)
        Me.btnEditBlogCategories.TabIndex = 3
        Me.btnEditBlogCategories.Text = "Categories ..."
        '
        'tbBlogSettings
        '
        Me.tbBlogSettings.Controls.Add(Me.txtBlogTopParagraph)
        Me.tbBlogSettings.Controls.Add(Me.LabelControl5)
        Me.tbBlogSettings.Name = "tbBlogSettings"
        Me.tbBlogSettings.Size = New System.Drawing.Size(945, 595)
        Me.tbBlogSettings.Text = "Blog / Guide Top Paragraph"
        '
        'txtBlogTopParagraph
        '
        Me.txtBlogTopParagraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBlogTopParagraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBlogTopParagraph.Location = New System.Drawing.Point(0, 23)
        Me.txtBlogTopParagraph.Name = "txtBlogTopParagraph"
        Me.txtBlogTopParagraph.Size = New System.Drawing.Size(945, 572)
        Me.txtBlogTopParagraph.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.LabelControl5.Size = New System.Drawing.Size(119, 23)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Blog page top paragraph"
        '
        'tbReviews
        '
        Me.tbReviews.Controls.Add(Me.GridControlReviews)
        Me.tbReviews.Controls.Add(Me.PanelControl2)
        Me.tbReviews.Name = "tbReviews"
        Me.tbReviews.Size = New System.Drawing.Size(951, 623)
        Me.tbReviews.Text = "Reviews and Ratings"
        '
        'GridControlReviews
        '
        Me.GridControlReviews.DataSource = Me.BSReviews
        Me.GridControlReviews.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlReviews.Location = New System.Drawing.Point(0, 0)
        Me.GridControlReviews.MainView = Me.GridViewReviews
        Me.GridControlReviews.Name = "GridControlReviews"
        Me.GridControlReviews.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleProperty, Me.txt50, Me.txt75, Me.RepositoryItemDateEdit2, Me.RepositoryItemComboBox1, Me.RepositoryItemMemoExEdit1})
        Me.GridControlReviews.Size = New System.Drawing.Size(951, 552)
        Me.GridControlReviews.TabIndex = 4
        Me.GridControlReviews.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewReviews})
        '
        'GridViewReviews
        '
        Me.GridViewReviews.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.GridViewReviews.GridControl = Me.GridControlReviews
        Me.GridViewReviews.Name = "GridViewReviews"
        Me.GridViewReviews.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewReviews.OptionsView.ShowGroupedColumns = True
        Me.GridViewReviews.OptionsView.ShowPreview = True
        Me.GridViewReviews.PreviewFieldName = "Review"
        Me.GridViewReviews.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Property"
        Me.GridColumn7.ColumnEdit = Me.gleProperty
        Me.GridColumn7.FieldName = "PropertyID"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 187
        '
        'gleProperty
        '
        Me.gleProperty.AutoHeight = False
        Me.gleProperty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleProperty.DisplayMember = "PropertyName"
        Me.gleProperty.Name = "gleProperty"
        Me.gleProperty.ValueMember = "ID"
        Me.gleProperty.View = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn15, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Property"
        Me.GridColumn15.FieldName = "MCPropertyName"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Guest Name"
        Me.GridColumn8.ColumnEdit = Me.txt50
        Me.GridColumn8.FieldName = "GuestName"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 187
        '
        'txt50
        '
        Me.txt50.AutoHeight = False
        Me.txt50.MaxLength = 50
        Me.txt50.Name = "txt50"
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Guest Email"
        Me.GridColumn9.ColumnEdit = Me.txt75
        Me.GridColumn9.FieldName = "GuestEmail"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        Me.GridColumn9.Width = 98
        '
        'txt75
        '
        Me.txt75.AutoHeight = False
        Me.txt75.MaxLength = 75
        Me.txt75.Name = "txt75"
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Date"
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn10.FieldName = "ReviewDate"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        Me.GridColumn10.Width = 187
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.Caption = "Rating"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemComboBox1
        Me.GridColumn11.FieldName = "StarRating"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 6
        Me.GridColumn11.Width = 60
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "Show Name?"
        Me.GridColumn12.FieldName = "ShowGuestName"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        Me.GridColumn12.Width = 80
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "Approved?"
        Me.GridColumn13.FieldName = "Approved"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.FixedWidth = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 7
        Me.GridColumn13.Width = 65
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.Caption = "Review"
        Me.GridColumn14.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.GridColumn14.FieldName = "Review"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.FixedWidth = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 5
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GroupControl4)
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 552)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(951, 71)
        Me.PanelControl2.TabIndex = 3
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.ckEnableReviews)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl4.Location = New System.Drawing.Point(493, 2)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(129, 67)
        Me.GroupControl4.TabIndex = 6
        Me.GroupControl4.Text = "Settings"
        '
        'ckEnableReviews
        '
        Me.ckEnableReviews.Location = New System.Drawing.Point(12, 32)
        Me.ckEnableReviews.Name = "ckEnableReviews"
        Me.ckEnableReviews.Properties.Caption = "Enable Reviews?"
        Me.ckEnableReviews.Size = New System.Drawing.Size(109, 19)
        Me.ckEnableReviews.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.btnFilterReviews)
        Me.GroupControl3.Controls.Add(Me.cmbApprovalStatus)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.ckAllProperties)
        Me.GroupControl3.Controls.Add(Me.ckSelectedProperty)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(161, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(332, 67)
        Me.GroupControl3.TabIndex = 5
        Me.GroupControl3.Text = "Filter"
        '
        'btnFilterReviews
        '
        Me.btnFilterReviews.Image = My.Resources.Resources.navRefresh16
        Me.btnFilterReviews.Location = New System.Drawing.Point(245, 41)
        Me.btnFilterReviews.Name = "btnFilterReviews"
        Me.btnFilterReviews.Size = New System.Drawing.Size(69, 23)
        Me.btnFilterReviews.TabIndex = 4
        Me.btnFilterReviews.Text = "Refresh"
        '
        'cmbApprovalStatus
        '
        Me.cmbApprovalStatus.EditValue = "Not Approved"
        Me.cmbApprovalStatus.Location = New System.Drawing.Point(138, 43)
        Me.cmbApprovalStatus.Name = "cmbApprovalStatus"
        Me.cmbApprovalStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbApprovalStatus.Properties.Items.AddRange(New Object() {"Approved", "Not Approved", "All"})
        Me.cmbApprovalStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbApprovalStatus.Size = New System.Drawing.Size(89, 20)
        Me.cmbApprovalStatus.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(139, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Approval Status"
        '
        'ckAllProperties
        '
        Me.ckAllProperties.EditValue = True
        Me.ckAllProperties.Location = New System.Drawing.Point(6, 44)
        Me.ckAllProperties.Name = "ckAllProperties"
        Me.ckAllProperties.Properties.Caption = "All Properties"
        Me.ckAllProperties.Properties.RadioGroupIndex = 0
        Me.ckAllProperties.Size = New System.Drawing.Size(127, 19)
        Me.ckAllProperties.TabIndex = 1
        '
        'ckSelectedProperty
        '
        Me.ckSelectedProperty.Location = New System.Drawing.Point(6, 22)
        Me.ckSelectedProperty.Name = "ckSelectedProperty"
        Me.ckSelectedProperty.Properties.Caption = "Selected Property"
        Me.ckSelectedProperty.Properties.RadioGroupIndex = 0
        Me.ckSelectedProperty.Size = New System.Drawing.Size(127, 19)
        Me.ckSelectedProperty.TabIndex = 0
        Me.ckSelectedProperty.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.btnAddReview)
        Me.GroupControl2.Controls.Add(Me.btnDeleteReview)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(159, 67)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Guest Review"
        '
        'btnAddReview
        '
        Me.btnAddReview.Image = My.Resources.Resources.navEmbedCode16
        Me.btnAddReview.Location = New System.Drawing.Point(80, 30)
        Me.btnAddReview.Name = "btnAddReview"
        Me.btnAddReview.Size = New System.Drawing.Size(69, 25)
        Me.btnAddReview.TabIndex = 0
        Me.btnAddReview.Text = "Add"
        '
        'btnDeleteReview
        '
        Me.btnDeleteReview.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteReview.Location = New System.Drawing.Point(5, 30)
        Me.btnDeleteReview.Name = "btnDeleteReview"
        Me.btnDeleteReview.Size = New System.Drawing.Size(69, 25)
        Me.btnDeleteReview.TabIndex = 1
        Me.btnDeleteReview.Text = "Delete"
        '
        'tbNews
        '
        Me.tbNews.Controls.Add(Me.GridNews)
        Me.tbNews.Controls.Add(Me.PanelControl6)
        Me.tbNews.Name = "tbNews"
        Me.tbNews.Size = New System.Drawing.Size(951, 623)
        Me.tbNews.Text = "News"
        '
        'GridNews
        '
        Me.GridNews.DataSource = Me.BSNews
        Me.GridNews.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridNews.Location = New System.Drawing.Point(0, 0)
        Me.GridNews.MainView = Me.GridViewNews
        Me.GridNews.Name = "GridNews"
        Me.GridNews.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemMemoEdit1, Me.txt150, Me.RepositoryItemMemoExEdit2})
        Me.GridNews.Size = New System.Drawing.Size(951, 561)
        Me.GridNews.TabIndex = 4
        Me.GridNews.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewNews})
        '
        'GridViewNews
        '
        Me.GridViewNews.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20})
        Me.GridViewNews.GridControl = Me.GridNews
        Me.GridViewNews.Name = "GridViewNews"
        Me.GridViewNews.OptionsView.ShowGroupPanel = False
        Me.GridViewNews.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn19, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Title"
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn16.FieldName = "Title"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        Me.GridColumn16.Width = 328
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 100
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.Caption = "Text"
        Me.GridColumn17.ColumnEdit = Me.RepositoryItemMemoExEdit2
        Me.GridColumn17.FieldName = "Text"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.FixedWidth = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        Me.GridColumn17.Width = 50
        '
        'RepositoryItemMemoExEdit2
        '
        Me.RepositoryItemMemoExEdit2.AutoHeight = False
        Me.RepositoryItemMemoExEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit2.Name = "RepositoryItemMemoExEdit2"
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "URL"
        Me.GridColumn18.ColumnEdit = Me.txt150
        Me.GridColumn18.FieldName = "URL"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 2
        Me.GridColumn18.Width = 404
        '
        'txt150
        '
        Me.txt150.AutoHeight = False
        Me.txt150.MaxLength = 150
        Me.txt150.Name = "txt150"
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.Caption = "Sort Order"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "SortOrder"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.FixedWidth = True
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 3
        Me.GridColumn19.Width = 80
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.Caption = "Enabled"
        Me.GridColumn20.FieldName = "Enabled"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.FixedWidth = True
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 4
        Me.GridColumn20.Width = 60
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.txtNewsLeft)
        Me.PanelControl6.Controls.Add(Me.LabelControl3)
        Me.PanelControl6.Controls.Add(Me.txtNewsTop)
        Me.PanelControl6.Controls.Add(Me.LabelControl4)
        Me.PanelControl6.Controls.Add(Me.txtNewsMargin)
        Me.PanelControl6.Controls.Add(Me.LabelControl2)
        Me.PanelControl6.Controls.Add(Me.LabelControl75)
        Me.PanelControl6.Controls.Add(Me.btnCopyNewsHTMLCodeToClipboard)
        Me.PanelControl6.Controls.Add(Me.txtNewsHeight)
        Me.PanelControl6.Controls.Add(Me.LabelControl74)
        Me.PanelControl6.Controls.Add(Me.txtNewsWidth)
        Me.PanelControl6.Controls.Add(Me.LabelControl73)
        Me.PanelControl6.Controls.Add(Me.btnDeleteNews)
        Me.PanelControl6.Controls.Add(Me.btnAddNews)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 561)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(951, 62)
        Me.PanelControl6.TabIndex = 3
        '
        'txtNewsLeft
        '
        Me.txtNewsLeft.Location = New System.Drawing.Point(72, 32)
        Me.txtNewsLeft.Name = "txtNewsLeft"
        Me.txtNewsLeft.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNewsLeft.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNewsLeft.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNewsLeft.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewsLeft.Size = New System.Drawing.Size(66, 20)
        Me.txtNewsLeft.TabIndex = 14
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 35)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl3.TabIndex = 13
        Me.LabelControl3.Text = "Left (px)"
        '
        'txtNewsTop
        '
        Me.txtNewsTop.Location = New System.Drawing.Point(72, 6)
        Me.txtNewsTop.Name = "txtNewsTop"
        Me.txtNewsTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNewsTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNewsTop.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNewsTop.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewsTop.Size = New System.Drawing.Size(66, 20)
        Me.txtNewsTop.TabIndex = 12
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 9)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Top (px)"
        '
        'txtNewsMargin
        '
        Me.txtNewsMargin.Location = New System.Drawing.Point(368, 32)
        Me.txtNewsMargin.Name = "txtNewsMargin"
        Me.txtNewsMargin.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNewsMargin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNewsMargin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNewsMargin.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewsMargin.Size = New System.Drawing.Size(66, 20)
        Me.txtNewsMargin.TabIndex = 10
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(301, 35)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "Margin (px)"
        '
        'LabelControl75
        '
        Me.LabelControl75.Location = New System.Drawing.Point(332, 8)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(189, 13)
        Me.LabelControl75.TabIndex = 8
        Me.LabelControl75.Text = "Copy HTML for news script to Clipboard"
        '
        'btnCopyNewsHTMLCodeToClipboard
        '
        Me.btnCopyNewsHTMLCodeToClipboard.Image = My.Resources.Resources.navCopy16
        Me.btnCopyNewsHTMLCodeToClipboard.Location = New System.Drawing.Point(529, 5)
        Me.btnCopyNewsHTMLCodeToClipboard.Name = "btnCopyNewsHTMLCodeToClipboard"
        Me.btnCopyNewsHTMLCodeToClipboard.Size = New System.Drawing.Size(56, 20)
        Me.btnCopyNewsHTMLCodeToClipboard.TabIndex = 7
        Me.btnCopyNewsHTMLCodeToClipboard.Text = "Copy"
        '
        'txtNewsHeight
        '
        Me.txtNewsHeight.Location = New System.Drawing.Point(218, 32)
        Me.txtNewsHeight.Name = "txtNewsHeight"
        Me.txtNewsHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNewsHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNewsHeight.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNewsHeight.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewsHeight.Size = New System.Drawing.Size(66, 20)
        Me.txtNewsHeight.TabIndex = 6
        '
        'LabelControl74
        '
        Me.LabelControl74.Location = New System.Drawing.Point(151, 35)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl74.TabIndex = 5
        Me.LabelControl74.Text = "Height (px)"
        '
        'txtNewsWidth
        '
        Me.txtNewsWidth.Location = New System.Drawing.Point(218, 6)
        Me.txtNewsWidth.Name = "txtNewsWidth"
        Me.txtNewsWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNewsWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNewsWidth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNewsWidth.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewsWidth.Size = New System.Drawing.Size(66, 20)
        Me.txtNewsWidth.TabIndex = 4
        '
        'LabelControl73
        '
        Me.LabelControl73.Location = New System.Drawing.Point(151, 9)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl73.TabIndex = 3
        Me.LabelControl73.Text = "Width (px)"
        '
        'btnDeleteNews
        '
        Me.btnDeleteNews.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteNews.Location = New System.Drawing.Point(445, 29)
        Me.btnDeleteNews.Name = "btnDeleteNews"
        Me.btnDeleteNews.Size = New System.Drawing.Size(67, 26)
        Me.btnDeleteNews.TabIndex = 2
        Me.btnDeleteNews.Text = "Delete"
        '
        'btnAddNews
        '
        Me.btnAddNews.Image = My.Resources.Resources.navAddBatch16
        Me.btnAddNews.Location = New System.Drawing.Point(518, 29)
        Me.btnAddNews.Name = "btnAddNews"
        Me.btnAddNews.Size = New System.Drawing.Size(67, 26)
        Me.btnAddNews.TabIndex = 1
        Me.btnAddNews.Text = "Add"
        '
        'tbSiteMap
        '
        Me.tbSiteMap.Controls.Add(Me.htmlSiteMap)
        Me.tbSiteMap.Controls.Add(Me.LabelControl6)
        Me.tbSiteMap.Name = "tbSiteMap"
        Me.tbSiteMap.Size = New System.Drawing.Size(951, 623)
        Me.tbSiteMap.Text = "Site Map"
        '
        'htmlSiteMap
        '
        Me.htmlSiteMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmlSiteMap.Location = New System.Drawing.Point(0, 37)
        Me.htmlSiteMap.Name = "htmlSiteMap"
        Me.htmlSiteMap.Size = New System.Drawing.Size(951, 586)
        Me.htmlSiteMap.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelControl6.Size = New System.Drawing.Size(951, 37)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = resources.GetString("LabelControl6.Text")
        '
        'tbSEOReports
        '
        Me.tbSEOReports.Controls.Add(Me.SplitContainerControl2)
        Me.tbSEOReports.Name = "tbSEOReports"
        Me.tbSEOReports.Size = New System.Drawing.Size(951, 623)
        Me.tbSEOReports.Text = "SEO Reports"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.DataBindings.Add(New System.Windows.Forms.Binding("SplitterPosition", My.MySettings.Default, "SEOReportsSplitterPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.txtSEOKeywords)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.LabelControl22)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GridControlSEOReports)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.ChartSEOReports)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(951, 623)
        Me.SplitContainerControl2.SplitterPosition = My.MySettings.Default.SEOReportsSplitterPosition
        Me.SplitContainerControl2.TabIndex = 2
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnViewSEOReport)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(270, 171)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(681, 29)
        Me.PanelControl3.TabIndex = 4
        '
        'btnViewSEOReport
        '
        Me.btnViewSEOReport.Image = My.Resources.Resources.Search16px
        Me.btnViewSEOReport.Location = New System.Drawing.Point(5, 2)
        Me.btnViewSEOReport.Name = "btnViewSEOReport"
        Me.btnViewSEOReport.Size = New System.Drawing.Size(90, 24)
        Me.btnViewSEOReport.TabIndex = 1
        Me.btnViewSEOReport.Text = "View Report"
        '
        'txtSEOKeywords
        '
        Me.txtSEOKeywords.Location = New System.Drawing.Point(276, 22)
        Me.txtSEOKeywords.Name = "txtSEOKeywords"
        Me.txtSEOKeywords.Properties.MaxLength = 75
        Me.txtSEOKeywords.Size = New System.Drawing.Size(303, 20)
        Me.txtSEOKeywords.TabIndex = 3
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(276, 3)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(113, 13)
        Me.LabelControl22.TabIndex = 2
        Me.LabelControl22.Text = "SEO Keywords / Phrase"
        '
        'GridControlSEOReports
        '
        Me.GridControlSEOReports.DataSource = Me.BSSEOReports
        Me.GridControlSEOReports.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridControlSEOReports.Location = New System.Drawing.Point(0, 0)
        Me.GridControlSEOReports.MainView = Me.GridViewSEOReports
        Me.GridControlSEOReports.Name = "GridControlSEOReports"
        Me.GridControlSEOReports.Size = New System.Drawing.Size(270, 200)
        Me.GridControlSEOReports.TabIndex = 0
        Me.GridControlSEOReports.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSEOReports})
        '
        'GridViewSEOReports
        '
        Me.GridViewSEOReports.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21, Me.GridColumn22})
        Me.GridViewSEOReports.GridControl = Me.GridControlSEOReports
        Me.GridViewSEOReports.Name = "GridViewSEOReports"
        Me.GridViewSEOReports.OptionsBehavior.Editable = False
        Me.GridViewSEOReports.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSEOReports.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewSEOReports.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewSEOReports.OptionsView.ShowGroupPanel = False
        Me.GridViewSEOReports.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn21, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Report Date"
        Me.GridColumn21.DisplayFormat.FormatString = "d"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn21.FieldName = "ReportDate"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 0
        '
        'GridColumn22
        '
        Me.GridColumn22.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn22.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn22.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn22.Caption = "SEO Score (%)"
        Me.GridColumn22.FieldName = "SEOScore"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 1
        '
        'ChartSEOReports
        '
        Me.ChartSEOReports.DataSource = Me.BSSEOReports
        XyDiagram1.AxisX.AutoScaleBreaks.MaxCount = 10
        XyDiagram1.AxisX.DateTimeOptions.Format = DevExpress.XtraCharts.DateTimeFormat.MonthAndDay
        XyDiagram1.AxisX.DateTimeScaleMode = DevExpress.XtraCharts.DateTimeScaleMode.AutomaticAverage
        XyDiagram1.AxisX.Label.Staggered = True
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.Title.Text = "Date"
        XyDiagram1.AxisX.Title.Visible = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.AutoScaleBreaks.MaxCount = 1
        XyDiagram1.AxisY.Range.Auto = False
        XyDiagram1.AxisY.Range.MaxValueSerializable = "100"
        XyDiagram1.AxisY.Range.MinValueSerializable = "0"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.Title.Text = "Score (%)"
        XyDiagram1.AxisY.Title.Visible = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartSEOReports.Diagram = XyDiagram1
        Me.ChartSEOReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartSEOReports.Location = New System.Drawing.Point(0, 0)
        Me.ChartSEOReports.Name = "ChartSEOReports"
        Series1.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        SideBySideBarSeriesLabel1.LineVisible = True
        Series1.Label = SideBySideBarSeriesLabel1
        Series1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[False]
        Series1.Name = "Score"
        Series1.ShowInLegend = False
        SideBySideBarSeriesView1.BarWidth = 0.8R
        SideBySideBarSeriesView1.ColorEach = True
        SideBySideBarSeriesView1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        SideBySideBarSeriesView1.Shadow.Size = 4
        SideBySideBarSeriesView1.Shadow.Visible = True
        Series1.View = SideBySideBarSeriesView1
        Me.ChartSEOReports.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        SideBySideBarSeriesLabel2.LineVisible = True
        Me.ChartSEOReports.SeriesTemplate.Label = SideBySideBarSeriesLabel2
        Me.ChartSEOReports.SideBySideEqualBarWidth = True
        Me.ChartSEOReports.Size = New System.Drawing.Size(951, 418)
        Me.ChartSEOReports.TabIndex = 0
        '
        'PanelWebSearchEngines
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabMain)
        Me.Name = "PanelWebSearchEngines"
        Me.Size = New System.Drawing.Size(1587, 724)
        CType(Me.txtHomePageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHomePageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHomePageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMain.ResumeLayout(False)
        Me.tbTitlesAndTags.ResumeLayout(False)
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.PerformLayout()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.PerformLayout()
        CType(Me.txtSearchPageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearchPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearchPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.PerformLayout()
        CType(Me.txtAboutUsPageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAboutUsPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAboutUsPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.PerformLayout()
        CType(Me.txtContactPageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        Me.NavBarGroupControlContainer5.PerformLayout()
        CType(Me.txtBlogPageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlogPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlogPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer6.ResumeLayout(False)
        Me.NavBarGroupControlContainer6.PerformLayout()
        CType(Me.txtSiteMapPageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteMapPageMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteMapPageMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbBlog.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbEditBlog.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GridBlog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBlog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBlog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GLECategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpBlogControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBlogControls.ResumeLayout(False)
        Me.tbBlogSettings.ResumeLayout(False)
        Me.tbBlogSettings.PerformLayout()
        Me.tbReviews.ResumeLayout(False)
        CType(Me.GridControlReviews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSReviews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReviews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.ckEnableReviews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.cmbApprovalStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAllProperties.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSelectedProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.tbNews.ResumeLayout(False)
        CType(Me.GridNews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSNews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewNews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt150, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.txtNewsLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewsTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewsMargin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewsHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewsWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSiteMap.ResumeLayout(False)
        Me.tbSEOReports.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtSEOKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlSEOReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSEOReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSEOReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartSEOReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
