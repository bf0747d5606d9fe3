' Declares the designer-managed parts of a dashboard user control and releases them on disposal.
' The parts are grids with their views, columns and repository editors, a tool panel with a combo
' box and a print button, a bar manager, printing links, tab controls whose pages host the grids,
' web browsers, tiles, a map and a voicemail control, and a scheduler with its storage and two
' binding sources. Every field here is declared WithEvents, so handlers elsewhere in the partial
' class can attach through Handles clauses. The only logic is Dispose, which frees the designer's
' component container before the base control cleans up.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports cylavio.AppFormatting
Imports PelveNex.DB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class panelDashBoard
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base UserControl disposal still runs even if disposing the
        ' container throws, so the control's window handle and child controls are released either
        ' way.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True),
            ' not on the finalizer path. The null check covers a control whose designer code never
            ' created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call comes last so that the container's components are torn down while the
            ' control they belong to still exists.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The grid fields that follow are grouped by grid: a GridControl, its GridView, then that
    ''' view's columns. Several columns carry generic GridColumn numbers, so a column's purpose can
    ''' only be read from the designer code that sets its field name and caption.
    ''' </summary>
    Friend WithEvents GridCreditCards As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCreditCards As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArrivalDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOwnerName As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository editor is shared by whichever columns set it as their ColumnEdit, so changing
    ''' its format or mask changes every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    ''' <summary>
    ''' The departing and arriving grids are declared with the same shape, a control, a view and
    ''' five numbered columns, in two separate sets.
    ''' </summary>
    Friend WithEvents GridDepartingGuests As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDepartingGuests As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridArrivingGuests As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewArrivingGuests As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The cleans grid holds the most columns of any grid here, including ID and date columns for
    ''' each clean. Which of them are hidden or used only for lookups is set in the designer code,
    ''' not here.
    ''' </summary>
    Friend WithEvents GridCleansToday As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCleansToday As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFileAs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleanerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleanID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleanDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleanComments As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyUserID As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The memo-ex editor opens multi-line text in a drop-down, which lets long text sit in a
    ''' single-row grid cell.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    ''' <summary>
    ''' Work-order columns use their own date editor (RepositoryItemDateEdit3) and a check editor,
    ''' so they can be formatted separately from the other grids.
    ''' </summary>
    Friend WithEvents GridWorksOrders As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewWorksOrders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' The tool panel groups the days-ahead combo box, its label and the print button. Any handler
    ''' that reads cmbDaysAhead must parse the text the user picked, because a ComboBoxEdit returns
    ''' its edit value as an object.
    ''' </summary>
    Friend WithEvents pnlTools As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbDaysAhead As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemDateEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    ''' <summary>
    ''' Two columns for the same concept are declared, BackToBack and colB2B. Each belongs to
    ''' whichever view the designer adds it to.
    ''' </summary>
    Friend WithEvents BackToBack As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colB2B As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The bar manager owns the four dock controls declared right after it. The dock controls must
    ''' stay in the control's Controls collection for bars to dock.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Each PrintableComponentLink prints the component assigned to it through PrintingSystem1.
    ''' Three links and PB1 are declared, so each grid that can be printed has its own link.
    ''' </summary>
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents printDepartingGuests As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents printArrivingGuests As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents printerDepartingGuests As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PB1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' One GridControl carries two views here, GridViewOverdrawnAccounts and
    ''' GridViewOverdrawnOwnerAccountsByOwner. Which view shows at any moment depends on the
    ''' MainView the code sets. The check edit declared below is the control on the same page that
    ''' can be used to switch between them.
    ''' </summary>
    Friend WithEvents GridOverdrawnAccounts As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOverdrawnAccounts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewOverdrawnOwnerAccountsByOwner As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckGroupOAByOwner As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Two tab controls are nested: tbTiles holds the top-level pages (dashboard, voicemail, market
    ''' place, training, tiles), and tabDashboard holds one page per dashboard list plus the map and
    ''' timeline pages.
    ''' </summary>
    Friend WithEvents tbTiles As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbDashboard As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbVoicemail As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Voicemail1 As Voicemail
    Friend WithEvents CleanTypeDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CleanType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tbMarketPlace As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbScheduleTraining As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The WebBrowser controls show content only after code sets a URL or document on them. Until
    ''' then they stay blank.
    ''' </summary>
    Friend WithEvents wbMarketPlace As System.Windows.Forms.WebBrowser
    Friend WithEvents wbTraining As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' Tile items are grouped into TileGroup2 and TileGroup3, and a tile's click handling is
    ''' attached per item through the WithEvents fields.
    ''' </summary>
    Friend WithEvents tabTiles As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem3 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem5 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem6 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem7 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tabDashboard As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbMap As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbOverdrawnOwnerAccounts As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbOverdueWorkOrders As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbUpcomingCleans As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbArrivals As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbDepartures As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbCardPayments As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' WebDashbord is a separate browser from the market place and training browsers, so navigating
    ''' one leaves the other two unchanged.
    ''' </summary>
    Friend WithEvents WebDashbord As System.Windows.Forms.WebBrowser
    Friend WithEvents PropertyMap1 As PanelPropertyMap
    Friend WithEvents tbTimeline As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' SchedulerStorage supplies appointments and resources to the scheduler control. Its mappings
    ''' point at the two binding sources that follow, so their data sources must be set before the
    ''' scheduler can show anything.
    ''' </summary>
    Friend WithEvents SS1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents BSAllBookings As System.Windows.Forms.BindingSource
    Friend WithEvents BSResources As System.Windows.Forms.BindingSource
    Friend WithEvents sc1 As DevExpress.XtraScheduler.SchedulerControl

End Class
