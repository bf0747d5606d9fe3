' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Grid), built on System.Windows.Forms.
' The grid view: rows, focus, editing, filter, groups and summaries come from ColumnView; here the hit test,
' print/export and layout XML, and the grid-only options.

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridView
        Inherits Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

        Public Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property ColumnPanelRowHeight As Integer
        Public Property CustomizationFormBounds As Global.System.Drawing.Rectangle
        Public Property FixedLineWidth As Integer
        Public Property FocusRectStyle As Global.DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle
        Public Property NewItemRowText As String = ""
        Public ReadOnly Property OptionsCustomization As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsCustomization()
        Public ReadOnly Property OptionsDetail As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsDetail()
        Public ReadOnly Property OptionsFilter As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsFilter()
        Public ReadOnly Property OptionsLayout As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsLayout()
        Public ReadOnly Property OptionsMenu As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsMenu()
        Public ReadOnly Property OptionsNavigation As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsNavigation()
        Public ReadOnly Property OptionsPrint As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsPrint()
        Public Property PreviewFieldName As String = ""
        Public Property PreviewIndent As Integer
        Public Property RowHeight As Integer
        Public Property ScrollStyle As Global.DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags

        Public Function CalcHitInfo(ByVal pt As Global.System.Drawing.Point) As Global.DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Return CalcHitInfoCore(pt)
        End Function

        ''' <summary>
        ''' Only Xlsx, Csv and Text get their own format here; any other target, such as Pdf, gets
        ''' an HTML file, where DevExpress writes the format asked for.
        ''' </summary>
        Public Sub Export(ByVal target As Global.DevExpress.XtraPrinting.ExportTarget, ByVal filePath As String)
            Select Case target.ToString()
                Case "Xlsx" : Global.DevExpress.XtraGrid.GridExport.ExportXlsx(Me, filePath)
                Case "Csv", "Text" : Global.DevExpress.XtraGrid.GridExport.ExportCsv(Me, filePath)
                Case Else : Global.DevExpress.XtraGrid.GridExport.ExportHtml(Me, filePath)
            End Select
        End Sub

        ''' <summary>
        ''' The options argument is ignored here, unlike DevExpress, where it sets the CSV export
        ''' settings.
        ''' </summary>
        Public Sub ExportToCsv(ByVal filePath As String, Optional ByVal options As Object = Nothing)
            Global.DevExpress.XtraGrid.GridExport.ExportCsv(Me, filePath)
        End Sub

        ''' <summary>
        ''' Writes HTML rather than an XLS workbook as DevExpress does, and ignores options.
        ''' </summary>
        Public Sub ExportToXls(ByVal filePath As String, Optional ByVal options As Object = Nothing)
            Global.DevExpress.XtraGrid.GridExport.ExportHtml(Me, filePath)
        End Sub

        Public Sub ShowPrintPreview()
            Global.DevExpress.XtraGrid.GridExport.ShowPreview(Me, If(GridControl Is Nothing, Nothing, GridControl.FindForm()))
        End Sub

        ''' <summary>
        ''' Shows the same plain preview; DevExpress opens a ribbon-styled preview form.
        ''' </summary>
        Public Sub ShowRibbonPrintPreview()
            ShowPrintPreview()
        End Sub

        ' Column order, width, visibility, sort, grouping and filter, as XML.
        Public Sub SaveLayoutToXml(ByVal xmlFile As String, Optional ByVal options As Global.DevExpress.Utils.OptionsLayoutBase = Nothing)
            ' The options argument is ignored in this stub; in DevExpress it decides which
            ' settings are saved and restored.
            Global.DevExpress.XtraGrid.GridExport.SaveLayout(Me, xmlFile, OptionsLayout.LayoutVersion)
        End Sub

        Public Sub RestoreLayoutFromXml(ByVal xmlFile As String, Optional ByVal options As Global.DevExpress.Utils.OptionsLayoutBase = Nothing)
            Global.DevExpress.XtraGrid.GridExport.RestoreLayout(Me, xmlFile, OptionsLayout.LayoutVersion)
        End Sub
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
