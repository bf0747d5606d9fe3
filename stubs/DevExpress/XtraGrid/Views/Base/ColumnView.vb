' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Base), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Base

    Public Class ColumnView
        Inherits Global.DevExpress.XtraGrid.Views.Base.BaseView

        Public Sub New()
        End Sub

        Public Property ActiveEditor As Global.DevExpress.XtraEditors.BaseEdit
        Public ReadOnly Property Appearance As New Global.DevExpress.XtraGrid.Views.Base.ColumnViewAppearance()
        Public Function ClearColumnsFilter(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property Columns As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
        Public Property FocusedColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property FocusedRowHandle As Boolean
        Public Function GetDataRow(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function GetRowCellValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property GridControl As Global.DevExpress.XtraGrid.GridControl
        Public Property Name As String = ""
        Public ReadOnly Property OptionsBehavior As New Global.DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior()
        Public ReadOnly Property OptionsView As New Global.DevExpress.XtraGrid.Views.Base.ColumnViewOptionsView()
        Public Function SetColumnError(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function SetRowCellValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property SortInfo As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Columns.GridColumnSortInfo)
        Public Property ViewCaption As String = ""
        Public Event CellValueChanged As Global.DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler
        Public Event InvalidRowException As Global.DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventHandler
        Public Event ShownEditor As Global.System.EventHandler
        Public Event ValidateRow As Global.DevExpress.XtraGrid.Views.Base.ValidateRowEventHandler
        Public Event ValidatingEditor As Global.DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventHandler
    End Class

    Public Class ColumnViewAppearance
        Public ReadOnly Property FocusedCardCaption As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedRow As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HeaderPanel As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HideSelectionRow As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property RowSeparator As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property SelectedCardCaption As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property SelectedRow As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ViewCaption As New Global.DevExpress.Utils.AppearanceObject()
    End Class

    Public Class ColumnViewOptionsBehavior
        Public Property AllowAddRows As Global.DevExpress.Utils.DefaultBoolean
        Public Property AllowDeleteRows As Global.DevExpress.Utils.DefaultBoolean
        Public Property AllowFixedGroups As Global.DevExpress.Utils.DefaultBoolean
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property AllowPixelScrolling As Global.DevExpress.Utils.DefaultBoolean
        Public Property AutoExpandAllGroups As Boolean
        Public Property AutoFocusNewCard As Boolean
        Public Property Editable As Boolean = True
        Public Property EditorShowMode As Global.DevExpress.Utils.EditorShowMode
        Public Property [ReadOnly] As Boolean
        Public Property UseTabKey As Boolean
    End Class

    Public Class ColumnViewOptionsView
        Public Property AnimationType As Global.DevExpress.XtraGrid.Views.Base.GridAnimationType
        Public Property AutoCalcPreviewLineCount As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean = True
        Public Property EnableAppearanceOddRow As Boolean = True
        Public Property GroupFooterShowMode As Global.DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode
        Public Property HeaderFilterButtonShowMode As Global.DevExpress.XtraEditors.Controls.FilterButtonShowMode
        Public Property NewItemRowPosition As Global.DevExpress.XtraGrid.Views.Grid.NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowButtonMode As Global.DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDetailButtons As Boolean
        Public Property ShowEmptyFields As Boolean
        Public Property ShowFilterPanelMode As Global.DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowPreview As Boolean
        Public Property ShowPreviewLines As Boolean
        Public Property ShowQuickCustomizeButton As Boolean
        Public Property ShowViewCaption As Boolean
    End Class

End Namespace
