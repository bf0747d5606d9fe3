' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Columns), built on System.Windows.Forms.
' A column of a grid view: which field it shows, how (caption, width, format, editor) and where; changes
' to what is shown are passed on to the view so the grid redraws.

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub

        ' The view whose Columns collection holds this column.
        Friend View As Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Private Sub OnChanged(ByVal dataChanged As Boolean)
            If View IsNot Nothing Then View.OnColumnChanged(Me, dataChanged)
        End Sub

        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property AppearanceCell As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New Global.DevExpress.Utils.AppearanceObject()
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                OnChanged(False)
            End Set
        End Property
        Private _columnEdit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property ColumnEdit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.Repository.RepositoryItem)
                _columnEdit = value
                OnChanged(False)
            End Set
        End Property
        Public Property CustomizationCaption As String = ""
        Public ReadOnly Property DisplayFormat As New Global.DevExpress.Utils.FormatInfo()
        Private _fieldName As String = ""
        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(ByVal value As String)
                _fieldName = value
                OnChanged(True)
            End Set
        End Property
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
        Private _unboundExpression As String = ""
        Public Property UnboundExpression As String
            Get
                Return _unboundExpression
            End Get
            Set(ByVal value As String)
                _unboundExpression = value
                OnChanged(True)
            End Set
        End Property
        Public Property UnboundType As Global.DevExpress.Data.UnboundColumnType
        ' A new column is hidden until Visible or a VisibleIndex of 0 or more is set; hiding it sets
        ' VisibleIndex to -1 and showing it again puts it after the other visible columns.
        Private _visible As Boolean
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If value = _visible Then Return
                _visible = value
                If Not value Then
                    _visibleIndex = -1
                ElseIf _visibleIndex < 0 Then
                    _visibleIndex = If(View Is Nothing, 0, View.Columns.Where(Function(c) c IsNot Me AndAlso c.Visible).Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max())
                    VisibleStamp = NextStamp()
                End If
                OnChanged(False)
            End Set
        End Property
        Private _visibleIndex As Integer = -1
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(ByVal value As Integer)
                ' Other columns keep their indices here, so two visible columns may share one
                ' value, whereas DevExpress renumbers the visible columns so their indices stay 0,
                ' 1, 2 and so on without gaps.
                _visibleIndex = value
                _visible = value >= 0
                VisibleStamp = NextStamp()
                OnChanged(False)
            End Set
        End Property
        ' Width and position the user gave the column on the grid, taken without redrawing.
        Friend Sub SetFromGrid(ByVal width As Integer, ByVal visibleIndex As Integer)
            If width > 0 Then _width = width
            If visibleIndex >= 0 Then _visibleIndex = visibleIndex
        End Sub

        ' Orders columns that share a VisibleIndex: the one placed last comes first.
        Friend VisibleStamp As Integer
        Private Shared _stamp As Integer
        Private Shared Function NextStamp() As Integer
            _stamp += 1
            Return _stamp
        End Function
        Private _width As Integer = 75
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
                OnChanged(False)
            End Set
        End Property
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
