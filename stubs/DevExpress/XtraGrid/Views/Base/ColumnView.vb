' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Base), built on System.Windows.Forms.
' The data side of a grid view: it reads the rows of its GridControl's DataSource/DataMember (DataTable,
' DataSet + member, DataView, BindingSource, lists), filters, sorts and groups them, and answers row-handle
' questions (data rows 0..n-1 in display order, group rows -1, -2, ...). The focused row follows the source's
' CurrencyManager (a BindingSource's Position) both ways. GridControl draws what this class lays out.

Namespace DevExpress.XtraGrid.Views.Base

    Public Class ColumnView
        Inherits Global.DevExpress.XtraGrid.Views.Base.BaseView

        Friend Const InvalidRowHandle As Integer = -2147483648
        Friend Const NewItemRowHandle As Integer = -2147483647
        Friend Const AutoFilterRowHandle As Integer = -2147483646

        Public Sub New()
            _columns = New Global.DevExpress.XtraGrid.Columns.GridColumnCollection(Me)
            _sortInfo = New Global.DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection(Me)
        End Sub

        Private _initCount As Integer
        Private _updateCount As Integer

        Public Overrides Sub BeginInit()
            _initCount += 1
        End Sub
        Public Overrides Sub EndInit()
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then InvalidateData()
        End Sub

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub
        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then InvalidateData()
        End Sub

        Public Property ActiveEditor As Global.DevExpress.XtraEditors.BaseEdit
        Public ReadOnly Property Appearance As New Global.DevExpress.XtraGrid.Views.Base.ColumnViewAppearance()

        Private ReadOnly _columns As Global.DevExpress.XtraGrid.Columns.GridColumnCollection
        Public ReadOnly Property Columns As Global.DevExpress.XtraGrid.Columns.GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Private ReadOnly _sortInfo As Global.DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection
        Public ReadOnly Property SortInfo As Global.DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection
            Get
                Return _sortInfo
            End Get
        End Property

        ' The first GroupCount entries of SortInfo group the rows.
        Private _groupCount As Integer
        Public Property GroupCount As Integer
            Get
                Return _groupCount
            End Get
            Set(ByVal value As Integer)
                _groupCount = Math.Max(0, value)
                InvalidateData()
            End Set
        End Property

        Private _gridControl As Global.DevExpress.XtraGrid.GridControl
        Public Property GridControl As Global.DevExpress.XtraGrid.GridControl
            Get
                Return _gridControl
            End Get
            Set(ByVal value As Global.DevExpress.XtraGrid.GridControl)
                _gridControl = value
                InvalidateData()
            End Set
        End Property

        Public Property Name As String = ""
        Public ReadOnly Property OptionsBehavior As New Global.DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior()
        Public ReadOnly Property OptionsView As New Global.DevExpress.XtraGrid.Views.Base.ColumnViewOptionsView()
        Public ReadOnly Property OptionsSelection As New Global.DevExpress.XtraGrid.Views.Grid.GridViewOptionsSelection()
        Public ReadOnly Property FormatConditions As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.StyleFormatCondition)
        Public ReadOnly Property GroupSummary As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.GridSummaryItem)
        Public Property GroupFormat As String = ""
        Private _viewCaption As String = ""
        Public Property ViewCaption As String
            Get
                Return _viewCaption
            End Get
            Set(ByVal value As String)
                _viewCaption = value
                OnColumnChanged(Nothing, False)
            End Set
        End Property

        Public Event BeforeLoadLayout As Global.DevExpress.Utils.LayoutAllowEventHandler
        Public Event CellValueChanged As Global.DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler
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
        Public Event HiddenEditor As Global.System.EventHandler
        Public Event InitNewRow As Global.DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler
        Public Event InvalidRowException As Global.DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventHandler
        Public Event MouseDown As Global.System.Windows.Forms.MouseEventHandler
        Public Event MouseMove As Global.System.Windows.Forms.MouseEventHandler
        Public Event PopupMenuShowing As Global.DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventHandler
        Public Event RowCellClick As Global.DevExpress.XtraGrid.Views.Grid.RowCellClickEventHandler
        Public Event RowCellStyle As Global.DevExpress.XtraGrid.Views.Grid.RowCellStyleEventHandler
        Public Event RowClick As Global.DevExpress.XtraGrid.Views.Grid.RowClickEventHandler
        Public Event RowCountChanged As Global.System.EventHandler
        Public Event RowStyle As Global.DevExpress.XtraGrid.Views.Grid.RowStyleEventHandler
        Public Event SelectionChanged As Global.DevExpress.Data.SelectionChangedEventHandler
        Public Event ShowingEditor As Global.System.ComponentModel.CancelEventHandler
        Public Event ShownEditor As Global.System.EventHandler
        Public Event ValidateRow As Global.DevExpress.XtraGrid.Views.Base.ValidateRowEventHandler
        Public Event ValidatingEditor As Global.DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventHandler

#Region "Rows: source, filter, sort, groups"

        ' One line of the grid as drawn.
        Friend Enum RowKind
            Filter
            NewItem
            Group
            Data
            GroupFooter
        End Enum

        Friend Class DisplayRow
            Public Kind As RowKind
            Public Handle As Integer
            Public Group As GroupRow
        End Class

        Friend Class GroupRow
            Public Handle As Integer
            Public Level As Integer
            Public Column As Global.DevExpress.XtraGrid.Columns.GridColumn
            Public Key As Object
            Public Value As Object
            Public Expanded As Boolean = True
            Public Parent As GroupRow
            Public Children As New List(Of GroupRow)
            Public FirstHandle As Integer
            Public LastHandle As Integer
        End Class

        Private _list As IList
        Private _props As Global.System.ComponentModel.PropertyDescriptorCollection
        Private _cm As CurrencyManager
        Private _boundList As Global.System.ComponentModel.IBindingList
        Private _source As Object
        Private _rows As New List(Of Integer)
        Private _handleOfList As New Dictionary(Of Integer, Integer)
        Private _groups As New List(Of GroupRow)
        Private _topGroups As New List(Of GroupRow)
        Friend DisplayRows As New List(Of DisplayRow)
        Private _dirty As Boolean = True
        Private _building As Boolean
        Private _focused As Integer = InvalidRowHandle
        Private ReadOnly _selected As New HashSet(Of Integer)
        Private ReadOnly _unboundValues As New Dictionary(Of String, Object)
        Friend ReadOnly AutoFilterText As New Dictionary(Of Global.DevExpress.XtraGrid.Columns.GridColumn, String)
        Private _filterString As String = ""
        Private _newItemIndex As Integer = -1
        Private _followingPosition As Boolean

        ' The rows are read again (deferred) and the grid redrawn.
        Friend Sub InvalidateData()
            _dirty = True
            If _initCount > 0 OrElse _updateCount > 0 Then Return
            If _gridControl IsNot Nothing Then _gridControl.ScheduleRefresh(Me)
        End Sub

        Friend Sub OnColumnChanged(ByVal column As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal dataChanged As Boolean)
            If dataChanged Then
                InvalidateData()
            ElseIf _gridControl IsNot Nothing AndAlso _initCount = 0 AndAlso _updateCount = 0 Then
                _gridControl.ScheduleRefresh(Me)
            End If
        End Sub

        Friend ReadOnly Property IsBound As Boolean
            Get
                Return _gridControl IsNot Nothing AndAlso _gridControl.MainView Is Me
            End Get
        End Property

        Friend Sub EnsureData()
            If _dirty AndAlso Not _building Then Rebuild()
        End Sub

        Private Sub ResolveSource()
            Dim ds As Object = Nothing, dm As String = ""
            If IsBound Then
                ds = _gridControl.DataSource
                dm = If(_gridControl.DataMember, "")
            End If
            Dim cm As CurrencyManager = Nothing
            If ds IsNot Nothing Then
                Dim provider = TryCast(ds, ICurrencyManagerProvider)
                If provider IsNot Nothing AndAlso dm.Length = 0 Then
                    cm = provider.CurrencyManager
                Else
                    Dim form = _gridControl.FindForm()
                    If form IsNot Nothing Then
                        Try
                            cm = TryCast(form.BindingContext(ds, dm), CurrencyManager)
                        Catch ex As Exception
                            cm = Nothing
                        End Try
                    End If
                End If
            End If
            If cm IsNot _cm Then
                If _cm IsNot Nothing Then RemoveHandler _cm.PositionChanged, AddressOf OnPositionChanged
                _cm = cm
                If _cm IsNot Nothing Then AddHandler _cm.PositionChanged, AddressOf OnPositionChanged
            End If
            Dim list As IList = Nothing
            If _cm IsNot Nothing Then
                list = _cm.List
            ElseIf ds IsNot Nothing Then
                Dim l = Global.System.Windows.Forms.ListBindingHelper.GetList(ds, dm)
                list = TryCast(l, IList)
                If list Is Nothing AndAlso TypeOf l Is IEnumerable AndAlso Not TypeOf l Is String Then
                    list = New ArrayList()
                    For Each o In DirectCast(l, IEnumerable)
                        list.Add(o)
                    Next
                End If
            End If
            Dim bl = TryCast(list, Global.System.ComponentModel.IBindingList)
            If bl IsNot _boundList Then
                If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf OnListChanged
                _boundList = bl
                If _boundList IsNot Nothing Then AddHandler _boundList.ListChanged, AddressOf OnListChanged
            End If
            Dim newSource = ds IsNot _source
            _source = ds
            _list = list
            _props = If(list Is Nothing, Nothing, Global.System.Windows.Forms.ListBindingHelper.GetListItemProperties(list))
            If newSource Then
                _unboundValues.Clear()
                _newItemIndex = -1
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ' Stops listening to the source (the grid showing this view is being disposed).
        Friend Sub ReleaseSource()
            If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf OnListChanged
            If _cm IsNot Nothing Then RemoveHandler _cm.PositionChanged, AddressOf OnPositionChanged
            _boundList = Nothing
            _cm = Nothing
            _dirty = True
        End Sub

        Private Sub OnListChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.ListChangedEventArgs)
            If e.ListChangedType = Global.System.ComponentModel.ListChangedType.ItemChanged Then
                If _gridControl IsNot Nothing Then _gridControl.RepaintView(Me)
            Else
                InvalidateData()
            End If
        End Sub

        Private Sub OnPositionChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _followingPosition OrElse _building Then Return
            EnsureData()
            FollowPosition()
        End Sub

        Private Sub FollowPosition()
            If _cm Is Nothing Then Return
            Dim pos = _cm.Position
            If pos >= 0 AndAlso pos = _newItemIndex Then
                SetFocus(NewItemRowHandle, False)
                Return
            End If
            Dim h As Integer
            If pos >= 0 AndAlso _handleOfList.TryGetValue(pos, h) Then
                SetFocus(h, False)
            ElseIf _rows.Count = 0 Then
                SetFocus(InvalidRowHandle, False)
            End If
        End Sub

        Private Sub PopulateColumns()
            Dim i = 0
            For Each pd As Global.System.ComponentModel.PropertyDescriptor In _props
                If GetType(IList).IsAssignableFrom(pd.PropertyType) AndAlso pd.PropertyType IsNot GetType(Byte()) Then Continue For
                Dim c As New Global.DevExpress.XtraGrid.Columns.GridColumn()
                c.FieldName = pd.Name
                c.Caption = pd.DisplayName
                c.Name = "col" & pd.Name
                Columns.Add(c)
                c.VisibleIndex = i
                i += 1
            Next
        End Sub

        Private Sub Rebuild()
            _building = True
            Try
                _dirty = False
                Dim oldCount = _rows.Count
                ResolveSource()
                If _list IsNot Nothing AndAlso Columns.Count = 0 AndAlso _props IsNot Nothing AndAlso _props.Count > 0 Then PopulateColumns()
                _dirty = False
                Dim n = If(_list Is Nothing, 0, _list.Count)
                ' While filtering and sorting, row handles stand for list indexes (as in
                ' CustomUnboundColumnData handlers that read GetRowCellValue(e.ListSourceRowIndex, ...)).
                _rows = Enumerable.Range(0, n).ToList()
                _handleOfList = New Dictionary(Of Integer, Integer)
                For i = 0 To n - 1
                    _handleOfList(i) = i
                Next
                Dim keep As New List(Of Integer)
                Dim autoFilters = AutoFilterText.Where(Function(kv) Not String.IsNullOrEmpty(kv.Value) AndAlso Columns.Contains(kv.Key)).ToList()
                For i = 0 To n - 1
                    If i = _newItemIndex Then Continue For
                    If PassesFilter(i, autoFilters) Then keep.Add(i)
                Next
                ' Sorting: group columns first, then the other SortInfo entries.
                Dim sorts = SortInfo.Where(Function(s) s IsNot Nothing AndAlso s.Column IsNot Nothing).ToList()
                Dim groupCols = sorts.Take(Math.Min(_groupCount, sorts.Count)).ToList()
                If sorts.Count > 0 Then
                    Dim keys As New Dictionary(Of Integer, Object())
                    For Each i In keep
                        Dim k(sorts.Count - 1) As Object
                        For s = 0 To sorts.Count - 1
                            k(s) = SortKey(i, sorts(s).Column, s < groupCols.Count)
                        Next
                        keys(i) = k
                    Next
                    Dim order = keep.Select(Function(idx, pos) New With {.Index = idx, .Pos = pos}).ToList()
                    order.Sort(Function(a, b)
                                   For s = 0 To sorts.Count - 1
                                       Dim c = Global.DevExpress.XtraGrid.CriteriaEvaluator.CompareValues(keys(a.Index)(s), keys(b.Index)(s))
                                       If c <> 0 Then Return If(sorts(s).SortOrder = Global.DevExpress.Data.ColumnSortOrder.Descending, -c, c)
                                   Next
                                   Return a.Pos.CompareTo(b.Pos)
                               End Function)
                    keep = order.Select(Function(o) o.Index).ToList()
                End If
                _rows = keep
                _handleOfList = New Dictionary(Of Integer, Integer)
                For h = 0 To _rows.Count - 1
                    _handleOfList(_rows(h)) = h
                Next
                BuildGroups(groupCols.Select(Function(s) s.Column).ToList())
                BuildDisplayRows()
                _selected.RemoveWhere(Function(h) Not IsValidRowHandle(h))
                ' Focus: follow the CurrencyManager where there is one, else keep the handle in range.
                If _cm IsNot Nothing Then
                    _building = False
                    FollowPosition()
                    If _focused <> NewItemRowHandle AndAlso Not IsValidRowHandle(_focused) Then SetFocus(If(_rows.Count > 0, 0, InvalidRowHandle), False)
                    ' The current row of the source is filtered out here: the first row shown becomes current.
                    If _rows.Count > 0 AndAlso _cm.Position >= 0 AndAlso _cm.Position <> _newItemIndex AndAlso Not _handleOfList.ContainsKey(_cm.Position) Then SetFocus(0, True)
                ElseIf _focused <> NewItemRowHandle Then
                    Dim f = _focused
                    If _rows.Count = 0 Then
                        f = InvalidRowHandle
                    ElseIf f = InvalidRowHandle OrElse f >= _rows.Count Then
                        f = If(f = InvalidRowHandle, 0, _rows.Count - 1)
                    End If
                    _building = False
                    If f <> _focused Then SetFocus(f, False)
                End If
                If oldCount <> _rows.Count Then RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            Finally
                _building = False
            End Try
        End Sub

        Private Function SortKey(ByVal listIndex As Integer, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal grouping As Boolean) As Object
            Dim v = GetListValue(listIndex, col.FieldName, col)
            If grouping Then Return GroupKey(v, col, listIndex)
            ' Here SortMode DisplayText takes effect only for columns with a ColumnEdit, and other
            ' columns still sort by value. DevExpress sorts such a column by its shown text in any
            ' case, including text changed in CustomColumnDisplayText.
            If col.SortMode = Global.DevExpress.XtraGrid.ColumnSortMode.DisplayText AndAlso col.ColumnEdit IsNot Nothing Then Return GetDisplayTextCore(_handleOfList(listIndex), col, v)
            Return v
        End Function

        Private Function GroupKey(ByVal v As Object, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal listIndex As Integer) As Object
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Select Case col.GroupInterval
                    Case Global.DevExpress.XtraGrid.ColumnGroupInterval.DateYear : Return New Date(d.Year, 1, 1)
                    Case Global.DevExpress.XtraGrid.ColumnGroupInterval.DateMonth : Return New Date(d.Year, d.Month, 1)
                    Case Global.DevExpress.XtraGrid.ColumnGroupInterval.Value : Return d
                    Case Else : Return d.Date
                End Select
            End If
            If col.GroupInterval = Global.DevExpress.XtraGrid.ColumnGroupInterval.DisplayText Then Return GetDisplayTextCore(_handleOfList(listIndex), col, v)
            Return v
        End Function

        Private Function PassesFilter(ByVal listIndex As Integer, ByVal autoFilters As List(Of KeyValuePair(Of Global.DevExpress.XtraGrid.Columns.GridColumn, String))) As Boolean
            If Not String.IsNullOrWhiteSpace(_filterString) Then
                If Not Global.DevExpress.XtraGrid.CriteriaEvaluator.IsMet(_filterString, Function(f) GetListValue(listIndex, f, Nothing)) Then Return False
            End If
            For Each kv In autoFilters
                Dim v = GetListValue(listIndex, kv.Key.FieldName, kv.Key)
                Dim text = GetDisplayTextCore(_handleOfList(listIndex), kv.Key, v)
                If kv.Key.OptionsFilter.AutoFilterCondition = Global.DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals Then
                    If Not String.Equals(text, kv.Value, StringComparison.CurrentCultureIgnoreCase) Then Return False
                ElseIf text.IndexOf(kv.Value, StringComparison.CurrentCultureIgnoreCase) < 0 Then
                    Return False
                End If
            Next
            Return True
        End Function

        Private Sub BuildGroups(ByVal groupCols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn))
            Dim oldState As New Dictionary(Of String, Boolean)
            For Each g In _groups
                oldState(GroupPath(g)) = g.Expanded
            Next
            _groups = New List(Of GroupRow)
            _topGroups = New List(Of GroupRow)
            If groupCols.Count = 0 Then Return
            Dim current(groupCols.Count - 1) As GroupRow
            For h = 0 To _rows.Count - 1
                Dim li = _rows(h)
                For level = 0 To groupCols.Count - 1
                    Dim col = groupCols(level)
                    Dim v = GetListValue(li, col.FieldName, col)
                    Dim key = GroupKey(v, col, li)
                    Dim g = current(level)
                    If g Is Nothing OrElse Global.DevExpress.XtraGrid.CriteriaEvaluator.CompareValues(g.Key, key) <> 0 OrElse (level > 0 AndAlso g.Parent IsNot current(level - 1)) Then
                        g = New GroupRow With {.Level = level, .Column = col, .Key = key, .Value = v, .FirstHandle = h,
                                               .Parent = If(level > 0, current(level - 1), Nothing),
                                               .Expanded = OptionsBehavior.AutoExpandAllGroups}
                        If g.Parent Is Nothing Then _topGroups.Add(g) Else g.Parent.Children.Add(g)
                        current(level) = g
                        For deeper = level + 1 To groupCols.Count - 1
                            current(deeper) = Nothing
                        Next
                        Dim was As Boolean
                        If oldState.TryGetValue(GroupPath(g), was) Then g.Expanded = was
                    End If
                    g.LastHandle = h
                Next
            Next
            ' Group row handles count down from -1 in display order.
            Dim add As Action(Of GroupRow) = Nothing
            add = Sub(g)
                      _groups.Add(g)
                      g.Handle = -_groups.Count
                      For Each c In g.Children
                          add(c)
                      Next
                  End Sub
            For Each g In _topGroups
                add(g)
            Next
        End Sub

        Private Shared Function GroupPath(ByVal g As GroupRow) As String
            Dim s = ""
            While g IsNot Nothing
                s = g.Level & ":" & Convert.ToString(g.Key) & "|" & s
                g = g.Parent
            End While
            Return s
        End Function

        Friend Sub BuildDisplayRows()
            Dim rows As New List(Of DisplayRow)
            If ShowAutoFilterRowCore Then rows.Add(New DisplayRow With {.Kind = RowKind.Filter, .Handle = AutoFilterRowHandle})
            Dim newRow = ShowNewItemRow
            If newRow AndAlso OptionsView.NewItemRowPosition <> Global.DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom Then rows.Add(New DisplayRow With {.Kind = RowKind.NewItem, .Handle = NewItemRowHandle})
            If _topGroups.Count = 0 Then
                For h = 0 To _rows.Count - 1
                    rows.Add(New DisplayRow With {.Kind = RowKind.Data, .Handle = h})
                Next
            Else
                Dim add As Action(Of GroupRow) = Nothing
                add = Sub(g)
                          rows.Add(New DisplayRow With {.Kind = RowKind.Group, .Handle = g.Handle, .Group = g})
                          If g.Expanded Then
                              If g.Children.Count > 0 Then
                                  For Each c In g.Children
                                      add(c)
                                  Next
                              Else
                                  For h = g.FirstHandle To g.LastHandle
                                      rows.Add(New DisplayRow With {.Kind = RowKind.Data, .Handle = h})
                                  Next
                              End If
                          End If
                          If ShowGroupFooter(g) Then rows.Add(New DisplayRow With {.Kind = RowKind.GroupFooter, .Handle = g.Handle, .Group = g})
                      End Sub
                For Each g In _topGroups
                    add(g)
                Next
            End If
            If newRow AndAlso OptionsView.NewItemRowPosition = Global.DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom Then rows.Add(New DisplayRow With {.Kind = RowKind.NewItem, .Handle = NewItemRowHandle})
            DisplayRows = rows
        End Sub

        Private Function ShowGroupFooter(ByVal g As GroupRow) As Boolean
            If Not GroupSummary.OfType(Of Global.DevExpress.XtraGrid.GridGroupSummaryItem).Any(Function(s) s.ShowInGroupColumnFooter IsNot Nothing) Then Return False
            Select Case OptionsView.GroupFooterShowMode
                Case Global.DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways : Return True
                Case Global.DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded : Return g.Expanded
            End Select
            Return False
        End Function

        Friend Overridable ReadOnly Property ShowAutoFilterRowCore As Boolean
            Get
                Return OptionsView.ShowAutoFilterRow
            End Get
        End Property

        Friend ReadOnly Property ShowNewItemRow As Boolean
            Get
                If Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly Then Return False
                If OptionsBehavior.AllowAddRows = Global.DevExpress.Utils.DefaultBoolean.False Then Return False
                If OptionsView.NewItemRowPosition = Global.DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None AndAlso OptionsBehavior.AllowAddRows <> Global.DevExpress.Utils.DefaultBoolean.True Then Return False
                Return _list IsNot Nothing AndAlso TypeOf _list Is Global.System.ComponentModel.IBindingList AndAlso DirectCast(_list, Global.System.ComponentModel.IBindingList).AllowNew
            End Get
        End Property

        ' Columns in the order they show (grouped columns only when ShowGroupedColumns is set).
        Friend Overridable Function VisibleColumnsInOrder() As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            Dim groupCols = GroupColumns()
            Dim hideGrouped = Not OptionsView.ShowGroupedColumns
            Return OrderedVisibleColumns().Where(Function(c) Not (hideGrouped AndAlso groupCols.Contains(c))).ToList()
        End Function

        ' Every visible column by VisibleIndex (the last one placed first among equals), then collection order.
        Friend Function OrderedVisibleColumns() As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            Return Columns.Select(Function(c, i) New With {.Col = c, .Pos = i}).
                Where(Function(x) x.Col IsNot Nothing AndAlso x.Col.Visible).
                OrderBy(Function(x) x.Col.VisibleIndex).ThenByDescending(Function(x) x.Col.VisibleStamp).ThenBy(Function(x) x.Pos).
                Select(Function(x) x.Col).ToList()
        End Function

        Friend Function GroupColumns() As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            Return SortInfo.Take(_groupCount).Where(Function(s) s IsNot Nothing AndAlso s.Column IsNot Nothing).Select(Function(s) s.Column).ToList()
        End Function

        Friend Function GetGroup(ByVal rowHandle As Integer) As GroupRow
            ' The invalid handle (Integer.MinValue) has no negation.
            If rowHandle >= 0 OrElse rowHandle = InvalidRowHandle Then Return Nothing
            Dim i = -rowHandle - 1
            If i < _groups.Count Then Return _groups(i)
            Return Nothing
        End Function

#End Region

#Region "Values"

        Friend Function GetListIndex(ByVal rowHandle As Integer) As Integer
            EnsureData()
            If rowHandle = NewItemRowHandle Then Return _newItemIndex
            If rowHandle >= 0 AndAlso rowHandle < _rows.Count Then Return _rows(rowHandle)
            Return -1
        End Function

        Friend Function GetPropertyDescriptor(ByVal field As String) As Global.System.ComponentModel.PropertyDescriptor
            If _props Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Return _props.Find(field, True)
        End Function

        Friend Function GetColumnType(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn) As Type
            Dim pd = GetPropertyDescriptor(col.FieldName)
            If pd Is Nothing Then
                Select Case col.UnboundType
                    Case Global.DevExpress.Data.UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case Global.DevExpress.Data.UnboundColumnType.Integer : Return GetType(Integer)
                    Case Else : Return GetType(Object)
                End Select
            End If
            Return If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
        End Function

        ' A field of a source row; unbound columns come from UnboundExpression or CustomUnboundColumnData.
        Friend Function GetListValue(ByVal listIndex As Integer, ByVal field As String, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn) As Object
            If _list Is Nothing OrElse listIndex < 0 OrElse listIndex >= _list.Count Then Return Nothing
            Dim item = _list(listIndex)
            Dim pd = GetPropertyDescriptor(field)
            If pd IsNot Nothing Then
                Try
                    Return pd.GetValue(item)
                Catch ex As Exception
                    Return Nothing
                End Try
            End If
            If col Is Nothing Then col = Columns(field)
            If col Is Nothing Then Return Nothing
            If Not String.IsNullOrWhiteSpace(col.UnboundExpression) Then
                Try
                    Dim v = Global.DevExpress.XtraGrid.CriteriaEvaluator.Evaluate(col.UnboundExpression, Function(f) If(String.Equals(f, field, StringComparison.OrdinalIgnoreCase), Nothing, GetListValue(listIndex, f, Nothing)))
                    Return ConvertUnbound(v, col)
                Catch ex As Exception
                    Return Nothing
                End Try
            End If
            Dim stored As Object = Nothing
            _unboundValues.TryGetValue(listIndex & ":" & col.FieldName, stored)
            Dim e As New Global.DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs() With {.Column = col, .ListSourceRowIndex = listIndex, .Value = stored}
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Private Shared Function ConvertUnbound(ByVal v As Object, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return v
            Try
                Select Case col.UnboundType
                    Case Global.DevExpress.Data.UnboundColumnType.Decimal : Return Convert.ToDecimal(v)
                    Case Global.DevExpress.Data.UnboundColumnType.Integer : Return Convert.ToInt32(v)
                End Select
            Catch ex As Exception
            End Try
            Return v
        End Function

        Private Function ResolveColumn(ByVal column As Object) As Global.DevExpress.XtraGrid.Columns.GridColumn
            Dim c = TryCast(column, Global.DevExpress.XtraGrid.Columns.GridColumn)
            If c IsNot Nothing Then Return c
            If column Is Nothing Then Return Nothing
            Return Columns(column.ToString())
        End Function

        Private Shared Function FieldOf(ByVal column As Object) As String
            Dim c = TryCast(column, Global.DevExpress.XtraGrid.Columns.GridColumn)
            If c IsNot Nothing Then Return c.FieldName
            Return If(column Is Nothing, "", column.ToString())
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As Object) As Object
            EnsureData()
            Dim field = FieldOf(column)
            Dim g = GetGroup(rowHandle)
            If g IsNot Nothing Then
                Return If(String.Equals(g.Column.FieldName, field, StringComparison.OrdinalIgnoreCase), g.Value, Nothing)
            End If
            Return GetListValue(GetListIndex(rowHandle), field, ResolveColumn(column))
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As Object) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As Object, ByVal value As Object)
            EnsureData()
            Dim listIndex = GetListIndex(rowHandle)
            If listIndex < 0 Then Return
            Dim col = ResolveColumn(column)
            Dim field = FieldOf(column)
            Dim pd = GetPropertyDescriptor(field)
            Dim item = _list(listIndex)
            If pd IsNot Nothing Then
                If pd.IsReadOnly Then Return
                Dim v = ConvertToType(value, pd.PropertyType, TypeOf item Is DataRowView)
                Dim drv = TryCast(item, DataRowView)
                ' The value goes straight into the DataRow, so each cell is committed at once and
                ' the row view is not left in edit mode. DevExpress sets it through the row's
                ' property descriptor, which keeps the change pending until the row is ended or
                ' cancelled.
                If drv IsNot Nothing Then
                    drv.Row(pd.Name) = If(v, DBNull.Value)
                Else
                    pd.SetValue(item, v)
                End If
            Else
                ' An edited unbound cell is kept here in a dictionary keyed by list index and
                ' field name, and GetListValue hands it back as e.Value on the next read.
                ' DevExpress instead raises CustomUnboundColumnData with IsSetData so the handler
                ' stores the value itself.
                _unboundValues(listIndex & ":" & field) = value
            End If
            RaiseEvent CellValueChanged(Me, New Global.DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs() With {.Column = col, .RowHandle = rowHandle, .Value = value})
            If _gridControl IsNot Nothing Then _gridControl.RepaintView(Me)
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal column As Object, ByVal value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        ' Converts a value (often the text typed in a cell) to a field's type; empty text is Nothing.
        Friend Shared Function ConvertToType(ByVal value As Object, ByVal type As Type, ByVal dbNull As Boolean) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Dim t = If(Nullable.GetUnderlyingType(type), type)
            If t Is GetType(Object) OrElse t.IsInstanceOfType(value) Then Return value
            If TypeOf value Is String AndAlso CStr(value).Trim().Length = 0 AndAlso t IsNot GetType(String) Then Return Nothing
            If t Is GetType(Boolean) AndAlso Not TypeOf value Is String Then Return Convert.ToDouble(value) <> 0
            If t.IsEnum Then Return [Enum].ToObject(t, Convert.ToInt32(value))
            If TypeOf value Is String AndAlso (t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single)) Then
                Dim s = CStr(value).Trim().Replace(Global.System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "")
                Return Convert.ChangeType(Decimal.Parse(s, Global.System.Globalization.NumberStyles.Any, Global.System.Globalization.CultureInfo.CurrentCulture), t)
            End If
            Return Convert.ChangeType(value, t, Global.System.Globalization.CultureInfo.CurrentCulture)
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim drv = TryCast(GetRow(rowHandle), DataRowView)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Friend Function GetRow(ByVal rowHandle As Integer) As Object
            Dim i = GetListIndex(rowHandle)
            If i < 0 OrElse _list Is Nothing OrElse i >= _list.Count Then Return Nothing
            Return _list(i)
        End Function

        ' Cell text as shown: CustomColumnDisplayText, else the editor's text, else DisplayFormat.
        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As Object) As String
            Dim col = ResolveColumn(column)
            Dim v = GetRowCellValue(rowHandle, column)
            If col Is Nothing Then Return If(v Is Nothing, "", Convert.ToString(v))
            Return GetDisplayTextCore(rowHandle, col, v)
        End Function

        Friend Function GetDisplayTextCore(ByVal rowHandle As Integer, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal v As Object) As String
            Dim text = FormatValue(col, v)
            Dim e As New Global.DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs() With {.Column = col, .Value = v, .DisplayText = text, .RowHandle = rowHandle}
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return If(e.DisplayText, "")
        End Function

        Friend Shared Function FormatValue(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If col.ColumnEdit IsNot Nothing Then
                Dim t = Global.DevExpress.XtraGrid.GridControl.EditorDisplayText(col.ColumnEdit, v)
                If t IsNot Nothing Then Return t
            End If
            ' FormatType is not checked here, so any FormatString applies. DevExpress ignores the
            ' format string while FormatType is None.
            Dim fs = col.DisplayFormat.FormatString
            If Not String.IsNullOrEmpty(fs) Then
                Try
                    If fs.Contains("{") Then Return String.Format(fs, v)
                    Dim f = TryCast(v, IFormattable)
                    If f IsNot Nothing Then Return f.ToString(fs, Global.System.Globalization.CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            ElseIf TypeOf v Is Date AndAlso CDate(v).TimeOfDay = TimeSpan.Zero Then
                Return CDate(v).ToShortDateString()
            End If
            If TypeOf v Is Byte() OrElse TypeOf v Is Image Then Return ""
            Return Convert.ToString(v, Global.System.Globalization.CultureInfo.CurrentCulture)
        End Function

        ' Errors shown on the focused row: per column, or for the whole row (column Nothing).
        Public Sub SetColumnError(ByVal column As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal errorText As String)
            ColumnErrors(If(column, RowErrorKey)) = errorText
            If _gridControl IsNot Nothing Then _gridControl.RepaintView(Me)
        End Sub

        Public Sub ClearColumnErrors()
            ColumnErrors.Clear()
            If _gridControl IsNot Nothing Then _gridControl.RepaintView(Me)
        End Sub

        Friend ReadOnly ColumnErrors As New Dictionary(Of Global.DevExpress.XtraGrid.Columns.GridColumn, String)
        Friend ReadOnly RowErrorKey As New Global.DevExpress.XtraGrid.Columns.GridColumn()

#End Region

#Region "Row handles, focus and selection"

        Public ReadOnly Property RowCount As Integer
            Get
                EnsureData()
                ' Counts the data rows left after filtering, including those in collapsed groups,
                ' and no group rows. DevExpress's RowCount counts the rows currently shown, group
                ' rows included, and DataRowCount gives the data row total.
                Return _rows.Count
            End Get
        End Property

        Public Function IsValidRowHandle(ByVal rowHandle As Integer) As Boolean
            EnsureData()
            If rowHandle >= 0 Then Return rowHandle < _rows.Count
            If rowHandle = NewItemRowHandle Then Return _newItemIndex >= 0
            Return GetGroup(rowHandle) IsNot Nothing
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                EnsureData()
                Return _focused
            End Get
            Set(ByVal value As Integer)
                EnsureData()
                SetFocus(value, True)
            End Set
        End Property

        Private _focusedColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property FocusedColumn As Global.DevExpress.XtraGrid.Columns.GridColumn
            Get
                If _focusedColumn Is Nothing Then Return VisibleColumnsInOrder().FirstOrDefault()
                Return _focusedColumn
            End Get
            Set(ByVal value As Global.DevExpress.XtraGrid.Columns.GridColumn)
                _focusedColumn = value
                If _gridControl IsNot Nothing Then _gridControl.SyncFocus(Me)
            End Set
        End Property

        ' Moves the focus; pushes it to the CurrencyManager unless the move came from there.
        Friend Sub SetFocus(ByVal rowHandle As Integer, ByVal push As Boolean, Optional ByVal fromGrid As Boolean = False)
            ' Leaving an edited row validates it first; an invalid row keeps the focus.
            If _editedRow <> InvalidRowHandle AndAlso rowHandle <> _editedRow AndAlso Not _validatingRow Then
                _validatingRow = True
                Dim ok As Boolean
                Try
                    ok = ValidateEditedRow()
                Finally
                    _validatingRow = False
                End Try
                If Not ok Then
                    If _gridControl IsNot Nothing Then _gridControl.ScheduleSyncFocus(Me)
                    Return
                End If
            End If
            If rowHandle <> InvalidRowHandle AndAlso rowHandle <> NewItemRowHandle AndAlso Not IsValidRowHandle(rowHandle) Then
                If rowHandle >= _rows.Count AndAlso _rows.Count > 0 Then rowHandle = _rows.Count - 1 Else Return
            End If
            If push AndAlso _cm IsNot Nothing Then
                Dim li = If(rowHandle >= 0, _rows(rowHandle), If(rowHandle = NewItemRowHandle, _newItemIndex, -1))
                If li >= 0 AndAlso li < _cm.Count AndAlso _cm.Position <> li Then
                    _followingPosition = True
                    Try
                        _cm.Position = li
                    Catch ex As Exception
                    Finally
                        _followingPosition = False
                    End Try
                End If
            End If
            If rowHandle = _focused Then
                If _gridControl IsNot Nothing Then _gridControl.SyncFocus(Me)
                Return
            End If
            If rowHandle >= 0 Then ExpandParents(rowHandle)
            _focused = rowHandle
            ' The focused row is the selection, except where the user extends it on the grid.
            If Not OptionsSelection.MultiSelect OrElse Not fromGrid Then
                _selected.Clear()
                If rowHandle <> InvalidRowHandle Then _selected.Add(rowHandle)
            End If
            If _gridControl IsNot Nothing Then
                _gridControl.SyncFocus(Me)
                If Not fromGrid Then _gridControl.SyncSelection(Me)
            End If
            ' The args are raised here without the previous and new handles set, while DevExpress
            ' fills PrevFocusedRowHandle and FocusedRowHandle. Handlers of this view must read
            ' FocusedRowHandle from the view itself.
            RaiseEvent FocusedRowChanged(Me, New Global.DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs())
        End Sub

        Private Sub ExpandParents(ByVal rowHandle As Integer)
            Dim changed = False
            For Each g In _groups
                If g.Children.Count = 0 AndAlso rowHandle >= g.FirstHandle AndAlso rowHandle <= g.LastHandle Then
                    Dim p = g
                    While p IsNot Nothing
                        If Not p.Expanded Then
                            p.Expanded = True
                            changed = True
                        End If
                        p = p.Parent
                    End While
                End If
            Next
            If changed Then
                BuildDisplayRows()
                If _gridControl IsNot Nothing Then _gridControl.ScheduleRefresh(Me)
            End If
        End Sub

        Public Property TopRowIndex As Integer
            Get
                Return If(_gridControl Is Nothing, 0, _gridControl.TopRowIndex(Me))
            End Get
            Set(ByVal value As Integer)
                If _gridControl IsNot Nothing Then _gridControl.TopRowIndex(Me) = value
            End Set
        End Property

        Public Function GetSelectedRows() As Integer()
            EnsureData()
            If Not OptionsSelection.MultiSelect Then
                Return If(_focused = InvalidRowHandle, New Integer() {}, New Integer() {_focused})
            End If
            Return DisplayRows.Where(Function(r) (r.Kind = RowKind.Data OrElse r.Kind = RowKind.Group) AndAlso _selected.Contains(r.Handle)).Select(Function(r) r.Handle).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(ByVal rowHandle As Integer) As Boolean
            EnsureData()
            If Not OptionsSelection.MultiSelect Then Return rowHandle = _focused
            Return _selected.Contains(rowHandle)
        End Function

        Public Sub SelectRow(ByVal rowHandle As Integer)
            EnsureData()
            If Not IsValidRowHandle(rowHandle) Then Return
            If Not OptionsSelection.MultiSelect Then
                SetFocus(rowHandle, True)
                Return
            End If
            If _selected.Add(rowHandle) Then OnSelectionChangedInternal(True)
        End Sub

        Public Sub ClearSelection()
            EnsureData()
            If _selected.Count = 0 Then Return
            _selected.Clear()
            OnSelectionChangedInternal(True)
        End Sub

        ' Called by the grid when the user changes the selection (the handles of the selected rows).
        Friend Sub SetSelectionFromGrid(ByVal rowHandles As IEnumerable(Of Integer))
            Dim current As New HashSet(Of Integer)(rowHandles)
            If current.SetEquals(_selected) Then Return
            _selected.Clear()
            _selected.UnionWith(current)
            OnSelectionChangedInternal(False)
        End Sub

        Private Sub OnSelectionChangedInternal(ByVal sync As Boolean)
            If sync AndAlso _gridControl IsNot Nothing Then _gridControl.SyncSelection(Me)
            ' The args carry no Action or ControllerRow here. DevExpress tells the handler which
            ' row changed and whether it was added, removed or the whole selection refreshed.
            RaiseEvent SelectionChanged(Me, New Global.DevExpress.Data.SelectionChangedEventArgs())
        End Sub

        Friend Function IsSelectedForGrid(ByVal rowHandle As Integer) As Boolean
            Return _selected.Contains(rowHandle)
        End Function

#End Region

#Region "Groups"

        Public Sub ExpandAllGroups()
            EnsureData()
            For Each g In _groups
                g.Expanded = True
            Next
            RefreshGroups()
        End Sub

        Public Sub CollapseGroupRow(ByVal rowHandle As Integer)
            SetRowExpanded(rowHandle, False)
        End Sub

        Public Function GetRowExpanded(ByVal rowHandle As Integer) As Boolean
            EnsureData()
            Dim g = GetGroup(rowHandle)
            Return g IsNot Nothing AndAlso g.Expanded
        End Function

        Public Sub SetRowExpanded(ByVal rowHandle As Integer, ByVal expanded As Boolean)
            EnsureData()
            Dim g = GetGroup(rowHandle)
            If g Is Nothing OrElse g.Expanded = expanded Then Return
            g.Expanded = expanded
            ' Collapsing the group of the focused row focuses the group row.
            If Not expanded AndAlso _focused >= g.FirstHandle AndAlso _focused <= g.LastHandle Then
                _focused = g.Handle
                RaiseEvent FocusedRowChanged(Me, New Global.DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs())
            End If
            RefreshGroups()
        End Sub

        Public Function GetGroupRowValue(ByVal rowHandle As Integer, ByVal column As Object) As Object
            EnsureData()
            Dim g = GetGroup(rowHandle)
            If g Is Nothing Then Return Nothing
            Return g.Value
        End Function

        Private Sub RefreshGroups()
            BuildDisplayRows()
            If _gridControl IsNot Nothing Then _gridControl.ScheduleRefresh(Me)
        End Sub

        ' The group row text: GroupFormat ({0} caption, {1} value, {2} summaries, which a format
        ' such as "{1}  ({2})" puts in brackets itself), by default "Caption: value (summaries)";
        ' summaries shown in a group footer are left out.
        Friend Function GroupRowText(ByVal g As GroupRow) As String
            Dim valueText = FormatValue(g.Column, g.Value)
            If TypeOf g.Value Is Date Then
                Select Case g.Column.GroupInterval
                    Case Global.DevExpress.XtraGrid.ColumnGroupInterval.DateYear : valueText = CDate(g.Value).Year.ToString()
                    Case Global.DevExpress.XtraGrid.ColumnGroupInterval.DateMonth : valueText = CDate(g.Value).ToString("MMMM yyyy")
                End Select
            End If
            If Not String.IsNullOrEmpty(g.Column.GroupFormat.FormatString) AndAlso TypeOf g.Value Is IFormattable Then
                Try
                    valueText = DirectCast(g.Value, IFormattable).ToString(g.Column.GroupFormat.FormatString, Global.System.Globalization.CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Dim caption = If(String.IsNullOrEmpty(g.Column.Caption), g.Column.FieldName, g.Column.Caption)
            Dim parts As New List(Of String)
            For Each s In GroupSummary.OfType(Of Global.DevExpress.XtraGrid.GridGroupSummaryItem)()
                If s.ShowInGroupColumnFooter IsNot Nothing AndAlso ShowGroupFooter(g) Then Continue For
                parts.Add(SummaryText(s.SummaryType, s.FieldName, s.DisplayFormat, g.FirstHandle, g.LastHandle))
            Next
            Dim summaries = If(parts.Count > 0, "(" & String.Join(", ", parts) & ")", "")
            If Not String.IsNullOrEmpty(GroupFormat) Then
                Try
                    ' The [#image] placeholder is removed rather than drawn as the group image,
                    ' and {2} gets the summaries without brackets. In DevExpress {2} carries its
                    ' brackets, so its default format {0}: [#image]{1} {2} shows them; here only
                    ' the fallback below adds brackets.
                    Return String.Format(GroupFormat.Replace("[#image]", ""), caption, valueText, String.Join(", ", parts)).Trim()
                Catch ex As FormatException
                End Try
            End If
            Return (caption & ": " & valueText & " " & summaries).Trim()
        End Function

#End Region

#Region "Summaries"

        ' A summary over the data rows firstHandle..lastHandle, formatted with its display format.
        Friend Function SummaryText(ByVal type As Global.DevExpress.Data.SummaryItemType, ByVal field As String, ByVal format As String, ByVal firstHandle As Integer, ByVal lastHandle As Integer) As String
            Dim value = SummaryValue(type, field, firstHandle, lastHandle)
            If String.IsNullOrEmpty(format) Then
                format = If(type.ToString() = "Count", "{0}", If(type.ToString() = "Sum", "SUM={0:0.##}", type.ToString().ToUpper() & "={0:0.##}"))
            End If
            Try
                If format.Contains("{") Then Return String.Format(format, value)
                Dim f = TryCast(value, IFormattable)
                Return If(f Is Nothing, Convert.ToString(value), f.ToString(format, Nothing))
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        Friend Function SummaryValue(ByVal type As Global.DevExpress.Data.SummaryItemType, ByVal field As String, ByVal firstHandle As Integer, ByVal lastHandle As Integer) As Object
            EnsureData()
            Dim values As New List(Of Decimal)
            Dim others As New List(Of Object)
            Dim count = 0
            For h = Math.Max(0, firstHandle) To Math.Min(lastHandle, _rows.Count - 1)
                count += 1
                If String.IsNullOrEmpty(field) Then Continue For
                Dim v = GetListValue(_rows(h), field, Nothing)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                others.Add(v)
                Try
                    values.Add(Convert.ToDecimal(v))
                Catch ex As Exception
                End Try
            Next
            Select Case type.ToString()
                Case "Count" : Return count
                Case "Sum" : Return values.Sum()
                Case "Average" : Return If(values.Count = 0, CObj(0D), CObj(values.Average()))
                Case "Min"
                    If others.Count = 0 Then Return Nothing
                    Return others.Aggregate(Function(a, b) If(Global.DevExpress.XtraGrid.CriteriaEvaluator.CompareValues(a, b) <= 0, a, b))
                Case "Max"
                    If others.Count = 0 Then Return Nothing
                    Return others.Aggregate(Function(a, b) If(Global.DevExpress.XtraGrid.CriteriaEvaluator.CompareValues(a, b) >= 0, a, b))
            End Select
            ' A Custom summary gives Nothing here, as does any type other than the five named
            ' above. DevExpress computes Custom summaries through a CustomSummaryCalculate event,
            ' which this view does not declare.
            Return Nothing
        End Function

        ' The footer text under a column (its Summary items), Nothing when it has none.
        Friend Function ColumnFooterText(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn) As String
            Dim items = col.Summary.OfType(Of Global.DevExpress.XtraGrid.GridColumnSummaryItem)().ToList()
            If items.Count = 0 Then Return Nothing
            Return String.Join(" ", items.Select(Function(s) SummaryText(s.SummaryType, If(String.IsNullOrEmpty(s.FieldName), col.FieldName, s.FieldName), s.DisplayFormat, 0, _rows.Count - 1)))
        End Function

        Friend Function GroupFooterText(ByVal g As GroupRow, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn) As String
            Dim items = GroupSummary.OfType(Of Global.DevExpress.XtraGrid.GridGroupSummaryItem)().Where(Function(s) s.ShowInGroupColumnFooter Is col).ToList()
            If items.Count = 0 Then Return Nothing
            Return String.Join(" ", items.Select(Function(s) SummaryText(s.SummaryType, s.FieldName, s.DisplayFormat, g.FirstHandle, g.LastHandle)))
        End Function

#End Region

#Region "Filter"

        ' The filter in criteria language: the one set here and the auto-filter row's conditions.
        Public Property ActiveFilterString As String
            Get
                Dim parts As New List(Of String)
                If Not String.IsNullOrWhiteSpace(_filterString) Then parts.Add(_filterString)
                For Each kv In AutoFilterText
                    If String.IsNullOrEmpty(kv.Value) OrElse Not Columns.Contains(kv.Key) Then Continue For
                    If kv.Key.OptionsFilter.AutoFilterCondition = Global.DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals Then
                        parts.Add("[" & kv.Key.FieldName & "] = " & Global.DevExpress.XtraGrid.CriteriaEvaluator.Literal(kv.Value))
                    Else
                        parts.Add("Contains([" & kv.Key.FieldName & "], " & Global.DevExpress.XtraGrid.CriteriaEvaluator.Literal(kv.Value) & ")")
                    End If
                Next
                If parts.Count = 1 Then Return parts(0)
                Return String.Join(" And ", parts.Select(Function(p) "(" & p & ")"))
            End Get
            Set(ByVal value As String)
                _filterString = If(value, "")
                AutoFilterText.Clear()
                InvalidateData()
            End Set
        End Property

        Public Sub ClearColumnsFilter()
            _filterString = ""
            AutoFilterText.Clear()
            InvalidateData()
        End Sub

        Friend Sub SetAutoFilter(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal text As String)
            AutoFilterText(col) = If(text, "")
            InvalidateData()
        End Sub

#End Region

#Region "Editing"

        Private _editedRow As Integer = InvalidRowHandle
        Private _validatingRow As Boolean

        Friend Function CanEditColumn(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn) As Boolean
            If Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly Then Return False
            If col Is Nothing OrElse Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly OrElse Not col.OptionsColumn.AllowFocus Then Return False
            If col.ColumnEdit IsNot Nothing AndAlso col.ColumnEdit.ReadOnly Then Return False
            Dim pd = GetPropertyDescriptor(col.FieldName)
            If pd IsNot Nothing AndAlso pd.IsReadOnly Then Return False
            Return pd IsNot Nothing OrElse String.IsNullOrEmpty(col.UnboundExpression)
        End Function

        Friend Function RaiseShowingEditor() As Boolean
            Dim e As New Global.System.ComponentModel.CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub RaiseShownEditor()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseHiddenEditor()
            RaiseEvent HiddenEditor(Me, EventArgs.Empty)
        End Sub

        ' ValidatingEditor on a typed value; returns the (possibly replaced) value, or the error text.
        Friend Function ValidateEditorValue(ByVal value As Object, ByRef errorText As String) As Object
            Dim e As New Global.DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs() With {.Value = value, .Valid = True, .ErrorText = ""}
            RaiseEvent ValidatingEditor(Me, e)
            If Not e.Valid Then
                errorText = If(String.IsNullOrEmpty(e.ErrorText), "Invalid value", e.ErrorText)
                Return Nothing
            End If
            errorText = Nothing
            Return e.Value
        End Function

        ' A value the user entered in a cell: CellValueChanging, then the value is stored.
        Friend Sub PushEditedValue(ByVal rowHandle As Integer, ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Object)
            If rowHandle = NewItemRowHandle AndAlso _newItemIndex < 0 Then BeginNewItem()
            RaiseEvent CellValueChanging(Me, New Global.DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs() With {.Column = col, .RowHandle = rowHandle, .Value = value})
            _editedRow = rowHandle
            SetRowCellValue(rowHandle, col, value)
        End Sub

        Private Sub BeginNewItem()
            Dim bl = TryCast(_list, Global.System.ComponentModel.IBindingList)
            If bl Is Nothing OrElse Not bl.AllowNew Then Return
            _building = True
            Dim item As Object
            Try
                item = bl.AddNew()
                _newItemIndex = _list.IndexOf(item)
                If _newItemIndex < 0 Then _newItemIndex = _list.Count - 1
            Finally
                _building = False
            End Try
            _focused = NewItemRowHandle
            RaiseEvent InitNewRow(Me, New Global.DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs() With {.RowHandle = NewItemRowHandle})
        End Sub

        ' Leaving an edited row: ValidateRow, then the row is committed; False keeps the focus on it.
        Friend Function ValidateEditedRow() As Boolean
            If _editedRow = InvalidRowHandle Then Return True
            Dim handle = _editedRow
            Dim e As New Global.DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs() With {.RowHandle = handle, .Valid = True}
            RaiseEvent ValidateRow(Me, e)
            If Not e.Valid Then
                Dim ex As New Global.DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs() With {.ExceptionMode = Global.DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError, .ErrorText = e.ErrorText}
                RaiseEvent InvalidRowException(Me, ex)
                ' Only NoAction is handled on its own; every other mode shows the Yes/No dialog
                ' here. In DevExpress, ThrowException throws and Ignore drops the row's changes
                ' without asking.
                Select Case ex.ExceptionMode
                    Case Global.DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
                        Return False
                    Case Else
                        Dim answer = MessageBox.Show(If(String.IsNullOrEmpty(e.ErrorText), "Invalid row.", e.ErrorText) & Environment.NewLine & Environment.NewLine & "Do you want to correct the value?",
                                                     "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        If answer = DialogResult.Yes Then Return False
                        CancelEditedRow()
                        Return True
                End Select
            End If
            Dim edit = TryCast(GetRow(handle), Global.System.ComponentModel.IEditableObject)
            _editedRow = InvalidRowHandle
            If handle = NewItemRowHandle Then
                Dim li = _newItemIndex
                _newItemIndex = -1
                If edit IsNot Nothing Then edit.EndEdit()
                If _cm IsNot Nothing Then
                    Try
                        _cm.EndCurrentEdit()
                    Catch exc As Exception
                    End Try
                End If
                _focused = InvalidRowHandle
                Rebuild()
                Dim h As Integer
                If _handleOfList.TryGetValue(li, h) Then SetFocus(h, True)
                If _gridControl IsNot Nothing Then _gridControl.ScheduleRefresh(Me)
            ElseIf edit IsNot Nothing AndAlso TypeOf edit Is DataRowView Then
                If DirectCast(edit, DataRowView).IsEdit Then edit.EndEdit()
            End If
            Return True
        End Function

        Private Sub CancelEditedRow()
            ' Only a new item row is undone here, so values already written to an existing row
            ' stay after a No answer. DevExpress rolls the edited row back.
            If _editedRow = NewItemRowHandle AndAlso _newItemIndex >= 0 Then
                Dim edit = TryCast(GetRow(NewItemRowHandle), Global.System.ComponentModel.IEditableObject)
                _newItemIndex = -1
                If edit IsNot Nothing Then edit.CancelEdit()
                InvalidateData()
            End If
            _editedRow = InvalidRowHandle
        End Sub

        Public Function PostEditor() As Boolean
            If _gridControl IsNot Nothing Then Return _gridControl.PostEditor(Me)
            Return True
        End Function

        Public Function UpdateCurrentRow() As Boolean
            PostEditor()
            Return ValidateEditedRow()
        End Function

#End Region

#Region "Raised by the grid"

        Friend Sub SetFocusedColumnFromGrid(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn)
            _focusedColumn = col
        End Sub

        Friend Sub SetColumnWidthFromGrid(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal width As Integer)
            col.SetFromGrid(width, -1)
        End Sub

        Friend Sub SetColumnIndexFromGrid(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal index As Integer)
            col.SetFromGrid(0, index)
        End Sub

        ' A click on a column header sorts by it (again: the other way round), keeping the grouping.
        Friend Sub SortByColumnFromGrid(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn)
            Dim g = SortInfo.Take(_groupCount).FirstOrDefault(Function(s) s IsNot Nothing AndAlso s.Column Is col)
            If g IsNot Nothing Then
                g.SortOrder = If(g.SortOrder = Global.DevExpress.Data.ColumnSortOrder.Descending, Global.DevExpress.Data.ColumnSortOrder.Ascending, Global.DevExpress.Data.ColumnSortOrder.Descending)
                InvalidateData()
                Return
            End If
            Dim existing = SortInfo.Skip(_groupCount).FirstOrDefault(Function(s) s IsNot Nothing AndAlso s.Column Is col)
            Dim order = If(existing IsNot Nothing AndAlso existing.SortOrder = Global.DevExpress.Data.ColumnSortOrder.Ascending, Global.DevExpress.Data.ColumnSortOrder.Descending, Global.DevExpress.Data.ColumnSortOrder.Ascending)
            BeginUpdate()
            While SortInfo.Count > _groupCount
                SortInfo.RemoveAt(SortInfo.Count - 1)
            End While
            SortInfo.Add(New Global.DevExpress.XtraGrid.Columns.GridColumnSortInfo(col, order))
            EndUpdate()
        End Sub

        Friend Function CalcHitInfoCore(ByVal pt As Point) As Global.DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            If _gridControl Is Nothing Then Return New Global.DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo() With {.HitPoint = pt, .RowHandle = InvalidRowHandle}
            Return _gridControl.HitTest(Me, pt)
        End Function

        Friend Sub RaiseClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Friend Sub RaiseDoubleClick(ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Sub RaiseMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub
        Friend Sub RaiseMouseMove(ByVal e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub
        Friend Sub RaiseRowClick(ByVal e As Global.DevExpress.XtraGrid.Views.Grid.RowClickEventArgs)
            RaiseEvent RowClick(Me, e)
        End Sub
        Friend Sub RaiseRowCellClick(ByVal e As Global.DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs)
            RaiseEvent RowCellClick(Me, e)
        End Sub
        Friend Sub RaisePopupMenuShowing(ByVal e As Global.DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)
            RaiseEvent PopupMenuShowing(Me, e)
        End Sub
        Friend Sub RaiseColumnWidthChanged(ByVal col As Global.DevExpress.XtraGrid.Columns.GridColumn)
            RaiseEvent ColumnWidthChanged(Me, New Global.DevExpress.XtraGrid.Views.Base.ColumnEventArgs() With {.Column = col})
        End Sub
        Friend Sub RaiseColumnPositionChanged()
            RaiseEvent ColumnPositionChanged(Me, EventArgs.Empty)
        End Sub
        Friend Sub RaiseRowStyle(ByVal e As Global.DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
            RaiseEvent RowStyle(Me, e)
        End Sub
        Friend Sub RaiseRowCellStyle(ByVal e As Global.DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
            RaiseEvent RowCellStyle(Me, e)
        End Sub
        Friend ReadOnly Property HasCustomDrawCell As Boolean
            Get
                Return CustomDrawCellEvent IsNot Nothing
            End Get
        End Property
        Friend Sub RaiseCustomDrawCell(ByVal e As Global.DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
            RaiseEvent CustomDrawCell(Me, e)
        End Sub
        Friend Function RaiseBeforeLoadLayout(ByVal previousVersion As String) As Boolean
            Dim e As New Global.DevExpress.Utils.LayoutAllowEventArgs()
            Dim p = GetType(Global.DevExpress.Utils.LayoutAllowEventArgs).GetProperty("PreviousVersion")
            If p IsNot Nothing Then
                If p.PropertyType Is GetType(String) Then
                    p.SetValue(e, previousVersion, Nothing)
                Else
                    p.SetValue(e, Convert.ChangeType(Val(previousVersion), p.PropertyType), Nothing)
                End If
            End If
            RaiseEvent BeforeLoadLayout(Me, e)
            Return e.Allow
        End Function

#End Region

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
        ''' <summary>
        ''' Defaults to True here, while in DevExpress AllowIncrementalSearch starts as False.
        ''' </summary>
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
        ''' <summary>
        ''' EnableAppearanceEvenRow and EnableAppearanceOddRow both default to True here. In
        ''' DevExpress both start as False, so even and odd row appearances are not applied until
        ''' set.
        ''' </summary>
        Public Property EnableAppearanceEvenRow As Boolean = True
        Public Property EnableAppearanceOddRow As Boolean = True
        Public Property GroupFooterShowMode As Global.DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode
        Public Property HeaderFilterButtonShowMode As Global.DevExpress.XtraEditors.Controls.FilterButtonShowMode
        Public Property NewItemRowPosition As Global.DevExpress.XtraGrid.Views.Grid.NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowButtonMode As Global.DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum
        Public Property ShowColumnHeaders As Boolean = True
        ''' <summary>
        ''' Defaults to False here, while DevExpress shows detail buttons by default.
        ''' </summary>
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
