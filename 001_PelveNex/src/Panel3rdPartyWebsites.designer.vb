<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel3rdPartyWebsites
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel3rdPartyWebsites))
        Me.tbEmbedHTML = New DevExpress.XtraTab.XtraTabControl()
        Me.tbMediaPlayer = New DevExpress.XtraTab.XtraTabPage()
        Me.txtMediaPlayer = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnMediaPlayerClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.tbAvailabilityCalendar = New DevExpress.XtraTab.XtraTabPage()
        Me.txtCalendar = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmbedAvailabilityHTML = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCalendarClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.tbQuoter = New DevExpress.XtraTab.XtraTabPage()
        Me.txtQuoter = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQuoterClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.tbBooker = New DevExpress.XtraTab.XtraTabPage()
        Me.txtBooker = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.btnBookerClipBoard = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSearchGrid = New DevExpress.XtraTab.XtraTabPage()
        Me.txtSearchGrid = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSearchGridToClipboard = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.tbPropertyDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.txtPropertyDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl()
        Me.btnPropertyDetailsToClipBoard = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMailingList = New DevExpress.XtraTab.XtraTabPage()
        Me.txtMailingList = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnMailingListToClipBoard = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.tabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.tbEmbedHTMLCodes = New DevExpress.XtraTab.XtraTabPage()
        Me.tbHomeAway = New DevExpress.XtraTab.XtraTabPage()
        Me.GridHomeAwayProperties = New DevExpress.XtraGrid.GridControl()
        Me.BSHomeAwayPropertyList = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewHomeAwayProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHomeAwayPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colHomeAwayRateSetID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleHARateSet = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHomeAwayDescriptionSetID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleHADescriptionSet = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lblHAText = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ckHomeAwayEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.lblHAText2 = New DevExpress.XtraEditors.LabelControl()
        Me.BSHomeAwayAccount = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSIncludeHTML = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.tbEmbedHTML, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbEmbedHTML.SuspendLayout()
        Me.tbMediaPlayer.SuspendLayout()
        CType(Me.txtMediaPlayer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.tbAvailabilityCalendar.SuspendLayout()
        CType(Me.txtCalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.txtEmbedAvailabilityHTML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.tbQuoter.SuspendLayout()
        CType(Me.txtQuoter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        Me.tbBooker.SuspendLayout()
        CType(Me.txtBooker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        Me.tbSearchGrid.SuspendLayout()
        CType(Me.txtSearchGrid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPropertyDetails.SuspendLayout()
        CType(Me.txtPropertyDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl12.SuspendLayout()
        Me.tbMailingList.SuspendLayout()
        CType(Me.txtMailingList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl13.SuspendLayout()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.tbEmbedHTMLCodes.SuspendLayout()
        Me.tbHomeAway.SuspendLayout()
        CType(Me.GridHomeAwayProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSHomeAwayPropertyList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewHomeAwayProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleHARateSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleHADescriptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ckHomeAwayEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSHomeAwayAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSIncludeHTML, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbEmbedHTML
        '
        Me.tbEmbedHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbEmbedHTML.Location = New System.Drawing.Point(0, 78)
        Me.tbEmbedHTML.Name = "tbEmbedHTML"
        Me.tbEmbedHTML.SelectedTabPage = Me.tbMediaPlayer
        Me.tbEmbedHTML.Size = New System.Drawing.Size(1044, 558)
        Me.tbEmbedHTML.TabIndex = 1
        Me.tbEmbedHTML.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbMediaPlayer, Me.tbAvailabilityCalendar, Me.tbQuoter, Me.tbBooker, Me.tbSearchGrid, Me.tbPropertyDetails, Me.tbMailingList})
        '
        'tbMediaPlayer
        '
        Me.tbMediaPlayer.Controls.Add(Me.txtMediaPlayer)
        Me.tbMediaPlayer.Controls.Add(Me.PanelControl1)
        Me.tbMediaPlayer.Image = My.Resources.Resources.navMediaPlayerSettings16
        Me.tbMediaPlayer.Name = "tbMediaPlayer"
        Me.tbMediaPlayer.Size = New System.Drawing.Size(1038, 527)
        Me.tbMediaPlayer.Text = "Media Player"
        '
        'txtMediaPlayer
        '
        Me.txtMediaPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMediaPlayer.EditValue = ""
        Me.txtMediaPlayer.Location = New System.Drawing.Point(0, 0)
        Me.txtMediaPlayer.Name = "txtMediaPlayer"
        Me.txtMediaPlayer.Size = New System.Drawing.Size(1038, 493)
        Me.txtMediaPlayer.TabIndex = 2
        Me.txtMediaPlayer.UseOptimizedRendering = True
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnMediaPlayerClipboard)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1038, 34)
        Me.PanelControl1.TabIndex = 3
        '
        'btnMediaPlayerClipboard
        '
        Me.btnMediaPlayerClipboard.Location = New System.Drawing.Point(3, 9)
        Me.btnMediaPlayerClipboard.Name = "btnMediaPlayerClipboard"
        Me.btnMediaPlayerClipboard.Size = New System.Drawing.Size(100, 22)
        Me.btnMediaPlayerClipboard.TabIndex = 3
        Me.btnMediaPlayerClipboard.Text = "Copy to clipboard"
        '
        'tbAvailabilityCalendar
        '
        Me.tbAvailabilityCalendar.Controls.Add(Me.txtCalendar)
        Me.tbAvailabilityCalendar.Controls.Add(Me.PanelControl7)
        Me.tbAvailabilityCalendar.Controls.Add(Me.PanelControl4)
        Me.tbAvailabilityCalendar.Image = CType(resources.GetObject("tbAvailabilityCalendar.Image"), System.Drawing.Image)
        Me.tbAvailabilityCalendar.Name = "tbAvailabilityCalendar"
        Me.tbAvailabilityCalendar.Size = New System.Drawing.Size(1038, 527)
        Me.tbAvailabilityCalendar.Text = "Availability Calendar"
        '
        'txtCalendar
        '
        Me.txtCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCalendar.EditValue = ""
        Me.txtCalendar.Location = New System.Drawing.Point(0, 157)
        Me.txtCalendar.Name = "txtCalendar"
        Me.txtCalendar.Size = New System.Drawing.Size(1038, 336)
        Me.txtCalendar.TabIndex = 5
        Me.txtCalendar.UseOptimizedRendering = True
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.LabelControl4)
        Me.PanelControl7.Controls.Add(Me.txtEmbedAvailabilityHTML)
        Me.PanelControl7.Controls.Add(Me.LabelControl3)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1038, 157)
        Me.PanelControl7.TabIndex = 6
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 138)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Embed HTML"
        '
        'txtEmbedAvailabilityHTML
        '
        Me.txtEmbedAvailabilityHTML.Location = New System.Drawing.Point(5, 31)
        Me.txtEmbedAvailabilityHTML.Name = "txtEmbedAvailabilityHTML"
        Me.txtEmbedAvailabilityHTML.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEmbedAvailabilityHTML.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.txtEmbedAvailabilityHTML.Size = New System.Drawing.Size(776, 95)
        Me.txtEmbedAvailabilityHTML.TabIndex = 1
        Me.txtEmbedAvailabilityHTML.UseOptimizedRendering = True
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Include HTML"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnCalendarClipboard)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1038, 34)
        Me.PanelControl4.TabIndex = 5
        '
        'btnCalendarClipboard
        '
        Me.btnCalendarClipboard.Location = New System.Drawing.Point(3, 9)
        Me.btnCalendarClipboard.Name = "btnCalendarClipboard"
        Me.btnCalendarClipboard.Size = New System.Drawing.Size(100, 22)
        Me.btnCalendarClipboard.TabIndex = 6
        Me.btnCalendarClipboard.Text = "Copy to clipboard"
        '
        'tbQuoter
        '
        Me.tbQuoter.Controls.Add(Me.txtQuoter)
        Me.tbQuoter.Controls.Add(Me.PanelControl6)
        Me.tbQuoter.Image = CType(resources.GetObject("tbQuoter.Image"), System.Drawing.Image)
        Me.tbQuoter.Name = "tbQuoter"
        Me.tbQuoter.Size = New System.Drawing.Size(1038, 527)
        Me.tbQuoter.Text = "Quoter"
        '
        'txtQuoter
        '
        Me.txtQuoter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuoter.EditValue = ""
        Me.txtQuoter.Location = New System.Drawing.Point(0, 0)
        Me.txtQuoter.Name = "txtQuoter"
        Me.txtQuoter.Size = New System.Drawing.Size(1038, 493)
        Me.txtQuoter.TabIndex = 8
        Me.txtQuoter.UseOptimizedRendering = True
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnQuoterClipboard)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1038, 34)
        Me.PanelControl6.TabIndex = 5
        '
        'btnQuoterClipboard
        '
        Me.btnQuoterClipboard.Location = New System.Drawing.Point(3, 9)
        Me.btnQuoterClipboard.Name = "btnQuoterClipboard"
        Me.btnQuoterClipboard.Size = New System.Drawing.Size(100, 22)
        Me.btnQuoterClipboard.TabIndex = 9
        Me.btnQuoterClipboard.Text = "Copy to clipboard"
        '
        'tbBooker
        '
        Me.tbBooker.Controls.Add(Me.txtBooker)
        Me.tbBooker.Controls.Add(Me.PanelControl8)
        Me.tbBooker.Image = CType(resources.GetObject("tbBooker.Image"), System.Drawing.Image)
        Me.tbBooker.Name = "tbBooker"
        Me.tbBooker.Size = New System.Drawing.Size(1038, 527)
        Me.tbBooker.Text = "Booker"
        '
        'txtBooker
        '
        Me.txtBooker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBooker.EditValue = ""
        Me.txtBooker.Location = New System.Drawing.Point(0, 0)
        Me.txtBooker.Name = "txtBooker"
        Me.txtBooker.Size = New System.Drawing.Size(1038, 493)
        Me.txtBooker.TabIndex = 13
        Me.txtBooker.UseOptimizedRendering = True
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.btnBookerClipBoard)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl8.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1038, 34)
        Me.PanelControl8.TabIndex = 5
        '
        'btnBookerClipBoard
        '
        Me.btnBookerClipBoard.Location = New System.Drawing.Point(3, 9)
        Me.btnBookerClipBoard.Name = "btnBookerClipBoard"
        Me.btnBookerClipBoard.Size = New System.Drawing.Size(100, 22)
        Me.btnBookerClipBoard.TabIndex = 14
        Me.btnBookerClipBoard.Text = "Copy to clipboard"
        '
        'tbSearchGrid
        '
        Me.tbSearchGrid.Controls.Add(Me.txtSearchGrid)
        Me.tbSearchGrid.Controls.Add(Me.PanelControl10)
        Me.tbSearchGrid.Controls.Add(Me.GroupControl1)
        Me.tbSearchGrid.Image = CType(resources.GetObject("tbSearchGrid.Image"), System.Drawing.Image)
        Me.tbSearchGrid.Name = "tbSearchGrid"
        Me.tbSearchGrid.Size = New System.Drawing.Size(1038, 527)
        Me.tbSearchGrid.Text = "Search Grid"
        '
        'txtSearchGrid
        '
        Me.txtSearchGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearchGrid.EditValue = ""
        Me.txtSearchGrid.Location = New System.Drawing.Point(0, 0)
        Me.txtSearchGrid.Name = "txtSearchGrid"
        Me.txtSearchGrid.Size = New System.Drawing.Size(664, 493)
        Me.txtSearchGrid.TabIndex = 14
        Me.txtSearchGrid.UseOptimizedRendering = True
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.btnSearchGridToClipboard)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl10.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(664, 34)
        Me.PanelControl10.TabIndex = 5
        '
        'btnSearchGridToClipboard
        '
        Me.btnSearchGridToClipboard.Location = New System.Drawing.Point(3, 9)
        Me.btnSearchGridToClipboard.Name = "btnSearchGridToClipboard"
        Me.btnSearchGridToClipboard.Size = New System.Drawing.Size(100, 22)
        Me.btnSearchGridToClipboard.TabIndex = 15
        Me.btnSearchGridToClipboard.Text = "Copy to clipboard"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.MemoEdit1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.Location = New System.Drawing.Point(664, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(374, 527)
        Me.GroupControl1.TabIndex = 16
        Me.GroupControl1.Text = "More Information"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.EditValue = resources.GetString("MemoEdit1.EditValue")
        Me.MemoEdit1.Location = New System.Drawing.Point(2, 21)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(370, 504)
        Me.MemoEdit1.TabIndex = 0
        Me.MemoEdit1.UseOptimizedRendering = True
        '
        'tbPropertyDetails
        '
        Me.tbPropertyDetails.Controls.Add(Me.txtPropertyDetails)
        Me.tbPropertyDetails.Controls.Add(Me.PanelControl12)
        Me.tbPropertyDetails.Image = CType(resources.GetObject("tbPropertyDetails.Image"), System.Drawing.Image)
        Me.tbPropertyDetails.Name = "tbPropertyDetails"
        Me.tbPropertyDetails.Size = New System.Drawing.Size(1038, 527)
        Me.tbPropertyDetails.Text = "Property Details"
        '
        'txtPropertyDetails
        '
        Me.txtPropertyDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPropertyDetails.EditValue = ""
        Me.txtPropertyDetails.Location = New System.Drawing.Point(0, 0)
        Me.txtPropertyDetails.Name = "txtPropertyDetails"
        Me.txtPropertyDetails.Size = New System.Drawing.Size(1038, 493)
        Me.txtPropertyDetails.TabIndex = 14
        Me.txtPropertyDetails.UseOptimizedRendering = True
        '
        'PanelControl12
        '
        Me.PanelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl12.Controls.Add(Me.btnPropertyDetailsToClipBoard)
        Me.PanelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl12.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Size = New System.Drawing.Size(1038, 34)
        Me.PanelControl12.TabIndex = 5
        '
        'btnPropertyDetailsToClipBoard
        '
        Me.btnPropertyDetailsToClipBoard.Location = New System.Drawing.Point(3, 9)
        Me.btnPropertyDetailsToClipBoard.Name = "btnPropertyDetailsToClipBoard"
        Me.btnPropertyDetailsToClipBoard.Size = New System.Drawing.Size(100, 22)
        Me.btnPropertyDetailsToClipBoard.TabIndex = 15
        Me.btnPropertyDetailsToClipBoard.Text = "Copy to clipboard"
        '
        'tbMailingList
        '
        Me.tbMailingList.Controls.Add(Me.txtMailingList)
        Me.tbMailingList.Controls.Add(Me.PanelControl2)
        Me.tbMailingList.Image = CType(resources.GetObject("tbMailingList.Image"), System.Drawing.Image)
        Me.tbMailingList.Name = "tbMailingList"
        Me.tbMailingList.Size = New System.Drawing.Size(1038, 527)
        Me.tbMailingList.Text = "Mailing List"
        '
        'txtMailingList
        '
        Me.txtMailingList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMailingList.EditValue = ""
        Me.txtMailingList.Location = New System.Drawing.Point(0, 0)
        Me.txtMailingList.Name = "txtMailingList"
        Me.txtMailingList.Size = New System.Drawing.Size(1038, 493)
        Me.txtMailingList.TabIndex = 16
        Me.txtMailingList.UseOptimizedRendering = True
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnMailingListToClipBoard)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 493)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1038, 34)
        Me.PanelControl2.TabIndex = 15
        '
        'btnMailingListToClipBoard
        '
        Me.btnMailingListToClipBoard.Location = New System.Drawing.Point(3, 9)
        Me.btnMailingListToClipBoard.Name = "btnMailingListToClipBoard"
        Me.btnMailingListToClipBoard.Size = New System.Drawing.Size(100, 22)
        Me.btnMailingListToClipBoard.TabIndex = 15
        Me.btnMailingListToClipBoard.Text = "Copy to clipboard"
        '
        'PanelControl13
        '
        Me.PanelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl13.Controls.Add(Me.LabelControl1)
        Me.PanelControl13.Controls.Add(Me.LinkLabel1)
        Me.PanelControl13.Controls.Add(Me.LabelControl5)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl13.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(1044, 78)
        Me.PanelControl13.TabIndex = 12
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(9, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(631, 41)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(310, 51)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(101, 13)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Customization Page"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 51)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(301, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "If you would like us to embed the code for you please view the"
        '
        'tabMain
        '
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedTabPage = Me.tbEmbedHTMLCodes
        Me.tabMain.Size = New System.Drawing.Size(1050, 667)
        Me.tabMain.TabIndex = 1
        Me.tabMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbEmbedHTMLCodes, Me.tbHomeAway})
        '
        'tbEmbedHTMLCodes
        '
        Me.tbEmbedHTMLCodes.Controls.Add(Me.tbEmbedHTML)
        Me.tbEmbedHTMLCodes.Controls.Add(Me.PanelControl13)
        Me.tbEmbedHTMLCodes.Image = CType(resources.GetObject("tbEmbedHTMLCodes.Image"), System.Drawing.Image)
        Me.tbEmbedHTMLCodes.Name = "tbEmbedHTMLCodes"
        Me.tbEmbedHTMLCodes.Size = New System.Drawing.Size(1044, 636)
        Me.tbEmbedHTMLCodes.Text = "Embed HTML Codes"
        '
        'tbHomeAway
        '
        Me.tbHomeAway.Controls.Add(Me.GridHomeAwayProperties)
        Me.tbHomeAway.Controls.Add(Me.GroupControl2)
        Me.tbHomeAway.Image = My.Resources.Resources.HomeAwayIcon
        Me.tbHomeAway.Name = "tbHomeAway"
        Me.tbHomeAway.Size = New System.Drawing.Size(1044, 636)
        Me.tbHomeAway.Text = "HomeAway Sync"
        '
        'GridHomeAwayProperties
        '
        Me.GridHomeAwayProperties.DataSource = Me.BSHomeAwayPropertyList
        Me.GridHomeAwayProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHomeAwayProperties.Enabled = False
        Me.GridHomeAwayProperties.Location = New System.Drawing.Point(290, 0)
        Me.GridHomeAwayProperties.MainView = Me.GridViewHomeAwayProperties
        Me.GridHomeAwayProperties.Name = "GridHomeAwayProperties"
        Me.GridHomeAwayProperties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.gleHARateSet, Me.gleHADescriptionSet})
        Me.GridHomeAwayProperties.Size = New System.Drawing.Size(754, 636)
        Me.GridHomeAwayProperties.TabIndex = 1
        Me.GridHomeAwayProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewHomeAwayProperties})
        '
        'BSHomeAwayPropertyList
        '
        '
        'GridViewHomeAwayProperties
        '
        Me.GridViewHomeAwayProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colMCPropertyName, Me.colHomeAwayPropertyID, Me.GridColumn1, Me.colHomeAwayRateSetID, Me.colHomeAwayDescriptionSetID})
        Me.GridViewHomeAwayProperties.GridControl = Me.GridHomeAwayProperties
        Me.GridViewHomeAwayProperties.Name = "GridViewHomeAwayProperties"
        Me.GridViewHomeAwayProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewHomeAwayProperties.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewHomeAwayProperties.OptionsView.ShowAutoFilterRow = True
        Me.GridViewHomeAwayProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewHomeAwayProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colMCPropertyName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.AppearanceCell.Options.UseTextOptions = True
        Me.colID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colID.AppearanceHeader.Options.UseTextOptions = True
        Me.colID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colID.Caption = "Cylavio Property ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        Me.colID.OptionsColumn.FixedWidth = True
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 110
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 1
        Me.colMCPropertyName.Width = 214
        '
        'colHomeAwayPropertyID
        '
        Me.colHomeAwayPropertyID.FieldName = "HomeAwayPropertyID"
        Me.colHomeAwayPropertyID.Name = "colHomeAwayPropertyID"
        Me.colHomeAwayPropertyID.OptionsColumn.ShowInCustomizationForm = False
        Me.colHomeAwayPropertyID.OptionsColumn.ShowInExpressionEditor = False
        Me.colHomeAwayPropertyID.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colHomeAwayPropertyID.Width = 371
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Sync with HA?"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn1.FieldName = "HomeAwaySync"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 90
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colHomeAwayRateSetID
        '
        Me.colHomeAwayRateSetID.Caption = "Rate Set"
        Me.colHomeAwayRateSetID.ColumnEdit = Me.gleHARateSet
        Me.colHomeAwayRateSetID.FieldName = "HomeAwayRateSetID"
        Me.colHomeAwayRateSetID.Name = "colHomeAwayRateSetID"
        Me.colHomeAwayRateSetID.Visible = True
        Me.colHomeAwayRateSetID.VisibleIndex = 3
        Me.colHomeAwayRateSetID.Width = 309
        '
        'gleHARateSet
        '
        Me.gleHARateSet.AutoHeight = False
        Me.gleHARateSet.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.gleHARateSet.DisplayMember = "SetName"
        Me.gleHARateSet.Name = "gleHARateSet"
        Me.gleHARateSet.ValueMember = "ID"
        Me.gleHARateSet.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Rate Set"
        Me.GridColumn2.FieldName = "SetName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'colHomeAwayDescriptionSetID
        '
        Me.colHomeAwayDescriptionSetID.Caption = "Description Set"
        Me.colHomeAwayDescriptionSetID.ColumnEdit = Me.gleHADescriptionSet
        Me.colHomeAwayDescriptionSetID.FieldName = "HomeAwayDescriptionSetID"
        Me.colHomeAwayDescriptionSetID.Name = "colHomeAwayDescriptionSetID"
        Me.colHomeAwayDescriptionSetID.Visible = True
        Me.colHomeAwayDescriptionSetID.VisibleIndex = 4
        Me.colHomeAwayDescriptionSetID.Width = 319
        '
        'gleHADescriptionSet
        '
        Me.gleHADescriptionSet.AutoHeight = False
        Me.gleHADescriptionSet.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.gleHADescriptionSet.DisplayMember = "SetName"
        Me.gleHADescriptionSet.Name = "gleHADescriptionSet"
        Me.gleHADescriptionSet.ValueMember = "ID"
        Me.gleHADescriptionSet.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Description Set"
        Me.GridColumn3.FieldName = "SetName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "PropertyID"
        Me.GridColumn4.FieldName = "PropertyID"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.lblHAText)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.ckHomeAwayEnabled)
        Me.GroupControl2.Controls.Add(Me.lblHAText2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(290, 636)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "HomeAway Settings"
        '
        'lblHAText
        '
        Me.lblHAText.Location = New System.Drawing.Point(16, 110)
        Me.lblHAText.Name = "lblHAText"
        Me.lblHAText.Size = New System.Drawing.Size(127, 13)
        Me.lblHAText.TabIndex = 3
        Me.lblHAText.Text = "Your Cylavio User ID is xxxx"
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(16, 35)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(255, 69)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Before you enable the HomeAway sync, you must contact your HomeAway account manag" & _
            "er and have them configure your HA account at their end to map to your Cylavio U" & _
            "ser ID."
        '
        'ckHomeAwayEnabled
        '
        Me.ckHomeAwayEnabled.Location = New System.Drawing.Point(14, 142)
        Me.ckHomeAwayEnabled.Name = "ckHomeAwayEnabled"
        Me.ckHomeAwayEnabled.Properties.Caption = "Enable HomeAway sync?"
        Me.ckHomeAwayEnabled.Size = New System.Drawing.Size(231, 19)
        Me.ckHomeAwayEnabled.TabIndex = 1
        '
        'lblHAText2
        '
        Me.lblHAText2.AllowHtmlString = True
        Me.lblHAText2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblHAText2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblHAText2.Location = New System.Drawing.Point(16, 167)
        Me.lblHAText2.Name = "lblHAText2"
        Me.lblHAText2.Size = New System.Drawing.Size(255, 81)
        Me.lblHAText2.TabIndex = 0
        Me.lblHAText2.Text = resources.GetString("lblHAText2.Text")
        '
        'BSIncludeHTML
        '
        '
        'Panel3rdPartyWebsites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabMain)
        Me.Name = "Panel3rdPartyWebsites"
        Me.Size = New System.Drawing.Size(1050, 667)
        CType(Me.tbEmbedHTML, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbEmbedHTML.ResumeLayout(False)
        Me.tbMediaPlayer.ResumeLayout(False)
        CType(Me.txtMediaPlayer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.tbAvailabilityCalendar.ResumeLayout(False)
        CType(Me.txtCalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.txtEmbedAvailabilityHTML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.tbQuoter.ResumeLayout(False)
        CType(Me.txtQuoter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.tbBooker.ResumeLayout(False)
        CType(Me.txtBooker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.tbSearchGrid.ResumeLayout(False)
        CType(Me.txtSearchGrid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPropertyDetails.ResumeLayout(False)
        CType(Me.txtPropertyDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl12.ResumeLayout(False)
        Me.tbMailingList.ResumeLayout(False)
        CType(Me.txtMailingList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        Me.PanelControl13.PerformLayout()
        CType(Me.tabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.tbEmbedHTMLCodes.ResumeLayout(False)
        Me.tbHomeAway.ResumeLayout(False)
        CType(Me.GridHomeAwayProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSHomeAwayPropertyList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewHomeAwayProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleHARateSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleHADescriptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.ckHomeAwayEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSHomeAwayAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSIncludeHTML, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnMediaPlayerClipboard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtMediaPlayer As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuoterClipboard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtQuoter As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnCalendarClipboard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCalendar As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnBookerClipBoard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBooker As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tbEmbedHTML As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbMediaPlayer As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbAvailabilityCalendar As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbQuoter As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbBooker As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbSearchGrid As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbPropertyDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSearchGrid As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtPropertyDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnSearchGridToClipboard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPropertyDetailsToClipBoard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbEmbedHTMLCodes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbHomeAway As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridHomeAwayProperties As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSHomeAwayPropertyList As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewHomeAwayProperties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHomeAwayPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BSHomeAwayAccount As System.Windows.Forms.BindingSource
    Friend WithEvents tbMailingList As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtMailingList As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMailingListToClipBoard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmbedAvailabilityHTML As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSIncludeHTML As System.Windows.Forms.BindingSource
    Friend WithEvents lblHAText2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHAText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckHomeAwayEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colHomeAwayRateSetID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHomeAwayDescriptionSetID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gleHARateSet As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gleHADescriptionSet As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
End Class
