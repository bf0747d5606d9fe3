' Declares the fields of a DevExpress user control that combines grids with banded columns, grid
' lookup editors, a scheduler resources tree, a docked date navigator panel and several buttons.
' Each control is held in a WithEvents field, so event handlers can attach to it with Handles
' clauses. Alongside the controls, the class keeps state for iCalendar export, a layout file path,
' date-based property filtering and the selected booking date range. Dispose releases the
' designer's component container before the base control tears itself down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelBookingsSchedule
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call; a finalizer call passes False
        ' and skips this. The container can be Nothing when no designer components needed one,
        ' which is why it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last, so the child components are gone before the control releases
        ' its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBookingCategory As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gleProperty As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BSProperties As System.Windows.Forms.BindingSource
    Friend WithEvents DockPanelDateNavigator As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents ResourcesTree1 As DevExpress.XtraScheduler.UI.ResourcesTree
    Friend WithEvents ResourceTreeColumn1 As DevExpress.XtraScheduler.Native.ResourceTreeColumn
    Friend WithEvents ResourceTreeColumn2 As DevExpress.XtraScheduler.Native.ResourceTreeColumn
    Friend WithEvents ResourceTreeCommunity As DevExpress.XtraScheduler.Native.ResourceTreeColumn
    Friend WithEvents ResourceTreeAoACategory As DevExpress.XtraScheduler.Native.ResourceTreeColumn
    Friend WithEvents gleAOACategoryResourceHeader As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnShowDateNavigator As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents btnViewProperty As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnResetPopupWindowPositions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colAOAProperty As DevExpress.XtraScheduler.Native.ResourceTreeColumn
    Friend WithEvents colResourceTreeID As DevExpress.XtraScheduler.Native.ResourceTreeColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn

    ' Variables
    ''' <summary>
    ''' This starts at 0 before any booking property is assigned.
    ''' </summary>
    Private SelectedBookingPropertyID As Integer

    ' Stuff to handle our iCal export
    Dim iCalExporter As DevExpress.XtraScheduler.iCalendar.iCalendarExporter
    ''' <summary>
    ''' The numeric field starts at 0 and the Boolean field starts at False until export code
    ''' assigns them.
    ''' </summary>
    Dim ExportingPID As Integer
    Dim ExportingSC1 As Boolean

    ' Layout
    Dim BookingSchedulerWindowLayout As String = ApplicationDataFolder & "BookingSchedulerWindowLayout.xml"

    'For Filtering On Dates
    Private _FilterPropertyDatesAvailable As DevExpress.XtraScheduler.TimeInterval
    'Local variable(s) to hold property value(s)
    Private _FilterPropertiesByDate As Boolean
    ''' <summary>
    ''' The properties DataSet starts empty (no tables); the date interval filter above starts as Nothing. The
    ''' Boolean filter flag starts as False, so date filtering is off until it is set.
    ''' </summary>
    Private _dsProperties As New DataSet
    ''' <summary>
    ''' Both DateTime fields hold DateTime.MinValue until they are assigned, so any comparison made
    ''' before selection sees that value rather than Nothing.
    ''' </summary>
    Private _SelectedBookingDateFrom As DateTime
    Private _SelectedBookingDateTo As DateTime

End Class
