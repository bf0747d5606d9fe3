' Designer-managed half of a partial DevExpress user control. It declares the control's grid
' columns, group boxes, tab pages, editors, buttons and binding source, plus three private state
' fields. Every control is declared WithEvents, so methods of the class can attach to its events
' with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelBillPaymentsAndAssets
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field is visible throughout the assembly. It holds Nothing until an
    ''' instance is assigned, so using one before assignment throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents colContactID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Img As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridImageURL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckViewLatestBatchOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents radBatchCheckInvOrAcc As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents radCheckInvOrAcc As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates that grid columns use to draw and edit cells. They are
    ''' not standalone controls on the panel.
    ''' </summary>
    Friend WithEvents txt60 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txtVOffset As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A BindingSource sits between a data source and the controls bound to it and tracks the
    ''' current item. Bound editors follow its Position.
    ''' </summary>
    Friend WithEvents BSContacts As System.Windows.Forms.BindingSource
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPayeeAddress As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents btnClearBatchList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colInOwnerAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCheckType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt55 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents tx55 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnPayOwner As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The seven pages declared below appear inside this tab control only once they are added to
    ''' its TabPages collection. Declaring them here does not place them.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbInvoice As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbFilter As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbView As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbScan As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbPayCheck As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbOwnerAccount As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbTools As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colVoid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colInvoiceRowID As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Declared without bounds, this array is Nothing rather than empty until one is assigned.
    ''' Readers must test for Nothing before using Length or looping over it.
    ''' </summary>
    Private SelectedInvoiceList() As Integer
    ''' <summary>
    ''' A String field starts as Nothing. String.IsNullOrEmpty treats the unassigned and the empty
    ''' case alike.
    ''' </summary>
    Private InvoiceSummary As String
    ''' <summary>
    ''' A GridHitInfo describes which grid element lies under a point, as returned by a view's
    ''' CalcHitInfo. It stays Nothing until assigned.
    ''' </summary>
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo

End Class
