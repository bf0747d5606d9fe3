' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Columns), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property AppearanceCell As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New Global.DevExpress.Utils.AppearanceObject()
        Public Property Caption As String = ""
        Public Property ColumnEdit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property CustomizationCaption As String = ""
        Public ReadOnly Property DisplayFormat As New Global.DevExpress.Utils.FormatInfo()
        Public Property FieldName As String = ""
        Public Property FilterMode As Global.DevExpress.XtraGrid.ColumnFilterMode
        Public Property Fixed As Global.DevExpress.XtraGrid.Columns.FixedStyle
        Public ReadOnly Property GroupFormat As New Global.DevExpress.Utils.FormatInfo()
        Public Property GroupInterval As Global.DevExpress.XtraGrid.ColumnGroupInterval
        Public Property MaxWidth As Integer
        Public Property MinWidth As Integer
        Public Property Name As String = ""
        Public ReadOnly Property OptionsColumn As New Global.DevExpress.XtraGrid.Columns.GridColumnOptionsColumn()
        Public ReadOnly Property OptionsFilter As New Global.DevExpress.XtraGrid.Columns.GridColumnOptionsFilter()
        Public Property ShowUnboundExpressionMenu As Boolean
        Public Property SortMode As Global.DevExpress.XtraGrid.ColumnSortMode
        Public ReadOnly Property Summary As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.GridSummaryItem)
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property UnboundExpression As String = ""
        Public Property UnboundType As Global.DevExpress.Data.UnboundColumnType
        Public Property Visible As Boolean = True
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
    End Class

    Public Class GridColumnOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As Global.DevExpress.Utils.DefaultBoolean
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property AllowMerge As Global.DevExpress.Utils.DefaultBoolean
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As Global.DevExpress.Utils.DefaultBoolean
        Public Property FixedWidth As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
    End Class

    Public Class GridColumnOptionsFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowFilterModeChanging As Global.DevExpress.Utils.DefaultBoolean
        Public Property AutoFilterCondition As Global.DevExpress.XtraGrid.Columns.AutoFilterCondition
        Public Property FilterPopupMode As Global.DevExpress.XtraGrid.Columns.FilterPopupMode
    End Class

End Namespace
