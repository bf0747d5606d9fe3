' Declares the designer-managed controls of a DevExpress user control: tab pages, a navigation bar
' holding per-page settings, and an SEO report area with a chart, grid and binding sources. Every
' field is WithEvents, so handler methods can bind to a control's events through Handles clauses
' and stay bound when the field is reassigned. The navigation bar section repeats one pattern five
' times: a NavBarGroupControlContainer followed by title, meta description and meta keywords
' TextEdits, each paired with a LabelControl. Dispose releases the shared components container
' before the base control tears down its child controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelWebSearchEngines
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees MyBase.Dispose still runs if disposing the component container
        ' throws, so the window handle and child controls are still released.
        Try
            ' Components are released only on an explicit Dispose, when disposing is True, and not
            ' on the finalizer path; the Nothing check covers a control for which no container was
            ' ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A RepositoryItemMemoEdit lets a grid cell show and edit multi-line text once it is assigned
    ''' as a column's ColumnEdit.
    ''' </summary>
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    ''' <summary>
    ''' A BindingSource sits between a data source and bound controls and tracks a current position;
    ''' it carries no data until its DataSource is set.
    ''' </summary>
    Friend WithEvents BSNews As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' TextEdit keeps its entry in EditValue and Text, so the margin, left and top values reach
    ''' code as text unless a mask or parse step converts them.
    ''' </summary>
    Friend WithEvents txtNewsMargin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbSiteMap As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtNewsLeft As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewsTop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' XtraTabControl shows one XtraTabPage at a time; the tb-prefixed fields are XtraTabPage
    ''' instances.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbEditBlog As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbBlogSettings As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Both HTML editor fields refer to the same type. Inside Namespace PelveNex, the unqualified
    ''' name on the next field resolves to PelveNex.PanelHTMLEditor first.
    ''' </summary>
    Friend WithEvents txtBlogTopParagraph As PelveNex.PanelHTMLEditor
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents htmlSiteMap As PanelHTMLEditor
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbSEOReports As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' SplitContainerControl divides its area into two resizable panels, giving room for a
    ''' ChartControl and a grid side by side.
    ''' </summary>
    Friend WithEvents ChartSEOReports As DevExpress.XtraCharts.ChartControl
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' A GridControl draws nothing by itself; GridViewSEOReports is the view type that lays out its
    ''' rows and columns.
    ''' </summary>
    Friend WithEvents GridControlSEOReports As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSEOReports As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSSEOReports As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnViewSEOReport As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Six NavBarGroup fields and six NavBarGroupControlContainer fields are declared; a container
    ''' supplies arbitrary controls as a group's body when that group uses the control-container
    ''' style.
    ''' </summary>
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroupControlContainer2 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    ''' <summary>
    ''' Each page block pairs three TextEdits (title, meta description, meta keywords) with three
    ''' LabelControls; keeping new blocks in the same shape keeps the five blocks parallel.
    ''' </summary>
    Friend WithEvents txtSearchPageTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSearchPageMetaDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSearchPageMetaKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents txtAboutUsPageTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAboutUsPageMetaDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAboutUsPageMetaKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NavBarGroupControlContainer4 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents txtContactPageTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactPageMetaDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactPageMetaKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NavBarGroupControlContainer5 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents txtBlogPageTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBlogPageMetaDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBlogPageMetaKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NavBarGroupControlContainer6 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents txtSiteMapPageTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSiteMapPageMetaDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSiteMapPageMetaKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navBlogPage As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navSiteMapPage As DevExpress.XtraNavBar.NavBarGroup
    ''' <summary>
    ''' A standalone keywords TextEdit outside the per-page blocks, paired with LabelControl22 and
    ''' followed by a PanelControl, which is a bordered container for other controls.
    ''' </summary>
    Friend WithEvents txtSEOKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl

    Private WithEvents F As frmBlogCategories
End Class
