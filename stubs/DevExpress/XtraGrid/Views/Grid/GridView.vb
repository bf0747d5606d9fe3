' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Grid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridView
        Inherits Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

        Public Property ActiveFilterString As String = ""
        Public Function BeginUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Function CalcHitInfo(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ClearSelection(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function CollapseGroupRow(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ColumnPanelRowHeight As Integer
        Public Property CustomizationFormBounds As Global.System.Drawing.Rectangle
        Public Function EndUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ExpandAllGroups(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function Export(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ExportToCsv(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ExportToXls(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property FixedLineWidth As Integer
        Public Property FocusRectStyle As Global.DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle
        Public ReadOnly Property FormatConditions As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.StyleFormatCondition)
        Public Function GetFocusedRowCellValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function GetGroupRowValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function GetRowCellDisplayText(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function GetRowExpanded(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function GetSelectedRows(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property GroupCount As Integer
        Public Property GroupFormat As String = ""
        Public ReadOnly Property GroupSummary As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.GridSummaryItem)
        Public Function IsRowSelected(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function IsValidRowHandle(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property NewItemRowText As String = ""
        Public ReadOnly Property OptionsCustomization As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsCustomization()
        Public ReadOnly Property OptionsDetail As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsDetail()
        Public ReadOnly Property OptionsFilter As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsFilter()
        Public ReadOnly Property OptionsLayout As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsLayout()
        Public ReadOnly Property OptionsMenu As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsMenu()
        Public ReadOnly Property OptionsNavigation As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsNavigation()
        Public ReadOnly Property OptionsPrint As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsPrint()
        Public ReadOnly Property OptionsSelection As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsSelection()
        Public Property PreviewFieldName As String = ""
        Public Property PreviewIndent As Integer
        Public Function RestoreLayoutFromXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property RowCount As Integer
        Public Property RowHeight As Integer
        Public Function SaveLayoutToXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ScrollStyle As Global.DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags
        Public Property SelectedRowsCount As Integer
        Public Function SetRowExpanded(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ShowPrintPreview(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ShowRibbonPrintPreview(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property TopRowIndex As Integer
        Public Event BeforeLoadLayout As Global.DevExpress.Utils.LayoutAllowEventHandler
        Public Event CellValueChanging As Global.DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler
        Public Event Click As Global.System.EventHandler
        Public Event ColumnPositionChanged As Global.System.EventHandler
        Public Event ColumnWidthChanged As Global.DevExpress.XtraGrid.Views.Base.ColumnEventHandler
        Public Event CustomColumnDisplayText As Global.DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventHandler
        Public Event CustomDrawCell As Global.DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventHandler
        Public Event CustomUnboundColumnData As Global.DevExpress.XtraGrid.Views.Base.CustomColumnDataEventHandler
        Public Event DataSourceChanged As Global.System.EventHandler
        Public Event DoubleClick As Global.System.EventHandler
        Public Event FocusedRowChanged As Global.DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventHandler
        Public Event InitNewRow As Global.DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler
        Public Event MouseDown As Global.System.Windows.Forms.MouseEventHandler
        Public Event MouseMove As Global.System.Windows.Forms.MouseEventHandler
        Public Event PopupMenuShowing As Global.DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventHandler
        Public Event RowCellClick As Global.DevExpress.XtraGrid.Views.Grid.RowCellClickEventHandler
        Public Event RowClick As Global.DevExpress.XtraGrid.Views.Grid.RowClickEventHandler
        Public Event RowCountChanged As Global.System.EventHandler
        Public Event RowStyle As Global.DevExpress.XtraGrid.Views.Grid.RowStyleEventHandler
        Public Event SelectionChanged As Global.DevExpress.Data.SelectionChangedEventHandler
        Public Event ShowingEditor As Global.System.ComponentModel.CancelEventHandler
    End Class

    Public Class GridViewOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowRowSizing As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridViewOptionsDetail
        Public Property EnableMasterViewMode As Boolean = True
        Public Property ShowDetailTabs As Boolean
    End Class

    Public Class GridViewOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
        Public Property UseNewCustomFilterDialog As Boolean
    End Class

    Public Class GridViewOptionsLayout
        Public ReadOnly Property Columns As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsLayoutColumns()
        Public Property LayoutVersion As String = ""
        Public Property StoreAllOptions As Boolean
        Public Property StoreDataSettings As Boolean
        Public Property StoreVisualOptions As Boolean
    End Class

    Public Class GridViewOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property ShowGroupSortSummaryItems As Boolean
    End Class

    Public Class GridViewOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class

    Public Class GridViewOptionsPrint
        Public Property AutoWidth As Boolean
        Public Property EnableAppearanceEvenRow As Boolean = True
        Public Property EnableAppearanceOddRow As Boolean = True
        Public Property ExpandAllDetails As Boolean
        Public Property PrintPreview As Boolean
    End Class

    Public Class GridViewOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As Global.DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode
        Public Property ShowCheckBoxSelectorInColumnHeader As Global.DevExpress.Utils.DefaultBoolean
        Public Property ShowCheckBoxSelectorInGroupRow As Global.DevExpress.Utils.DefaultBoolean
        Public Property ShowCheckBoxSelectorInPrintExport As Global.DevExpress.Utils.DefaultBoolean
    End Class

    Public Class GridViewOptionsLayoutColumns
        Public Property AddNewColumns As Boolean
        Public Property RemoveOldColumns As Boolean
        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
    End Class

End Namespace
